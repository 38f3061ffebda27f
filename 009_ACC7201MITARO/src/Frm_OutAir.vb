''' <summary>
''' A form for editing two discharge-temperature warnings, each with an enable flag, a set value and
''' a delay, stored at ConfigList indices 119 to 124 of BigConfig_Exp. On load, the labels are
''' localized and the controls are filled from the list. Each time the form becomes enabled again,
''' ReadValueFlag decides whether the controls are refreshed from the list or copied back into it.
''' Closing the form always copies the controls back into the list. Each checkbox enables or
''' disables its own panel.
''' </summary>
Public Class Frm_OutAir

    ''' <summary>
    ''' Only the change to enabled acts, so disabling the form never touches ConfigList.
    ''' </summary>
    Private Sub Frm_OutAir_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then '是否需要从控制器读数据
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_OutAir_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing writes unconditionally, so edits reach ConfigList even if the form was never
        ' re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_OutAir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try

            ' Only a stored 1 checks the box, so a value such as 2 shows as unchecked and is later
            ' written back as 0.
            CheckBox1.Checked = IIf(BigConfig_Exp.ConfigList(119).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_Exp.ConfigList(120).IndataValue
            EditConfig_2.CValue = BigConfig_Exp.ConfigList(121).IndataValue

            CheckBox2.Checked = IIf(BigConfig_Exp.ConfigList(122).IndataValue = 1, True, False)
            ' EditConfig_4 pairs with index 123 and EditConfig_3 with 124, and WriteValue uses the
            ' same pairing, so change both places together.
            EditConfig_4.CValue = BigConfig_Exp.ConfigList(123).IndataValue
            EditConfig_3.CValue = BigConfig_Exp.ConfigList(124).IndataValue

        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        ' Flags are stored as 1 or 0 to match the "= 1" test in ReadValue.
        BigConfig_Exp.ConfigList(119).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
        BigConfig_Exp.ConfigList(120).IndataValue = EditConfig_1.CValue
        BigConfig_Exp.ConfigList(121).IndataValue = EditConfig_2.CValue

        BigConfig_Exp.ConfigList(122).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
        BigConfig_Exp.ConfigList(123).IndataValue = EditConfig_4.CValue
        BigConfig_Exp.ConfigList(124).IndataValue = EditConfig_3.CValue

    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese variants gets the English labels.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            GroupBox1.Text = "排气温度预警"
            CheckBox1.Text = "空载温度预警"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "延时值"

            CheckBox2.Text = "停机冷却预警"
            EditConfig_4.CName = "设置值"
            EditConfig_3.CName = "延时值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            GroupBox1.Text = "排氣溫度預警"
            CheckBox1.Text = "空載溫度預警"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "延時值"

            CheckBox2.Text = "停機冷卻預警"
            EditConfig_4.CName = "設置值"
            EditConfig_3.CName = "延時值"

        Else

            GroupBox1.Text = "Discharge Temp Warn"
            CheckBox1.Text = "No-load Temp. Warn"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Delay"

            CheckBox2.Text = "Shutdown Cool Warn"
            EditConfig_4.CName = "Set Value"
            EditConfig_3.CName = "Delay"

        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel2 is usable only while its warning is switched on.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub
End Class
