Imports NorleNix

Public Class Frm_curve

    Private Sub Frm_curve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_curve_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_curve_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 18).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 19).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 20).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 21).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 22).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 23).IndataValue
            EditConfig_7.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 24).IndataValue
            EditConfig_8.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 25).IndataValue
            EditConfig_9.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 26).IndataValue
            EditConfig_10.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 27).IndataValue
            EditConfig_11.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 28).IndataValue
            EditConfig_12.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 29).IndataValue
            EditConfig_13.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 30).IndataValue
            EditConfig_14.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 31).IndataValue
            EditConfig_15.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 32).IndataValue
            EditConfig_16.CValue = Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 33).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 18).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 19).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 20).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 21).IndataValue = EditConfig_4.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 22).IndataValue = EditConfig_5.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 23).IndataValue = EditConfig_6.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 24).IndataValue = EditConfig_7.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 25).IndataValue = EditConfig_8.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 26).IndataValue = EditConfig_9.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 27).IndataValue = EditConfig_10.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 28).IndataValue = EditConfig_11.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 29).IndataValue = EditConfig_12.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 30).IndataValue = EditConfig_13.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 31).IndataValue = EditConfig_14.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 32).IndataValue = EditConfig_15.CValue
            Define_ACC7100.BigConfig_Sensor.ConfigList(44 * CInt(Me.Tag) + 33).IndataValue = EditConfig_16.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "自定义曲线"
            EditConfig_1.CName = "曲线点1 X"
            EditConfig_2.CName = "曲线点2 X"
            EditConfig_3.CName = "曲线点3 X"
            EditConfig_4.CName = "曲线点4 X"
            EditConfig_5.CName = "曲线点5 X"
            EditConfig_6.CName = "曲线点6 X"
            EditConfig_7.CName = "曲线点7 X"
            EditConfig_8.CName = "曲线点8 X"
            EditConfig_9.CName = "曲线点1 Y"
            EditConfig_10.CName = "曲线点2 Y"
            EditConfig_11.CName = "曲线点3 Y"
            EditConfig_12.CName = "曲线点4 Y"
            EditConfig_13.CName = "曲线点5 Y"
            EditConfig_14.CName = "曲线点6 Y"
            EditConfig_15.CName = "曲线点7 Y"
            EditConfig_16.CName = "曲线点8 Y"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "自定義曲線"
            EditConfig_1.CName = "曲線點1 X"
            EditConfig_2.CName = "曲線點2 X"
            EditConfig_3.CName = "曲線點3 X"
            EditConfig_4.CName = "曲線點4 X"
            EditConfig_5.CName = "曲線點5 X"
            EditConfig_6.CName = "曲線點6 X"
            EditConfig_7.CName = "曲線點7 X"
            EditConfig_8.CName = "曲線點8 X"
            EditConfig_9.CName = "曲線點1 Y"
            EditConfig_10.CName = "曲線點2 Y"
            EditConfig_11.CName = "曲線點3 Y"
            EditConfig_12.CName = "曲線點4 Y"
            EditConfig_13.CName = "曲線點5 Y"
            EditConfig_14.CName = "曲線點6 Y"
            EditConfig_15.CName = "曲線點7 Y"
            EditConfig_16.CName = "曲線點8 Y"
        Else
            GroupBox1.Text = "Custom Curve"
            EditConfig_1.CName = "Curve Point 1 X"
            EditConfig_2.CName = "Curve Point 2 X"
            EditConfig_3.CName = "Curve Point 3 X"
            EditConfig_4.CName = "Curve Point 4 X"
            EditConfig_5.CName = "Curve Point 5 X"
            EditConfig_6.CName = "Curve Point 6 X"
            EditConfig_7.CName = "Curve Point 7 X"
            EditConfig_8.CName = "Curve Point 8 X"
            EditConfig_9.CName = "Curve Point 1 Y"
            EditConfig_10.CName = "Curve Point 2 Y"
            EditConfig_11.CName = "Curve Point 3 Y"
            EditConfig_12.CName = "Curve Point 4 Y"
            EditConfig_13.CName = "Curve Point 5 Y"
            EditConfig_14.CName = "Curve Point 6 Y"
            EditConfig_15.CName = "Curve Point 7 Y"
            EditConfig_16.CName = "Curve Point 8 Y"
        End If
    End Sub

End Class
