Imports NorleNix.Common
Public Class Frm_Input

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Input_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddComboItem(ComboBox1, Input_C, Input_TW, Input_E)
        Call AddComboItem(ComboBox2, InputAV_C, InputAV_TW, InputAV_E)
        Call AddComboItem(ComboBox3, InputAT_C, InputAT_TW, InputAT_E)
        Call AddComboItem(ComboBox4, InputRanage_C, InputRanage_TW, InputRanage_E)
        Call AddComboItem(ComboBox5, Input_C, Input_TW, Input_E)
        Call AddComboItem(ComboBox6, InputAV_C, InputAV_TW, InputAV_E)
        Call AddComboItem(ComboBox7, InputAT_C, InputAT_TW, InputAT_E)
        Call AddComboItem(ComboBox8, InputRanage_C, InputRanage_TW, InputRanage_E)
        Call AddComboItem(ComboBox9, Input_C, Input_TW, Input_E)
        Call AddComboItem(ComboBox10, InputAV_C, InputAV_TW, InputAV_E)
        Call AddComboItem(ComboBox11, InputAT_C, InputAT_TW, InputAT_E)
        Call AddComboItem(ComboBox12, InputRanage_C, InputRanage_TW, InputRanage_E)
        Call AddComboItem(ComboBox13, Input_C, Input_TW, Input_E)
        Call AddComboItem(ComboBox14, InputAV_C, InputAV_TW, InputAV_E)
        Call AddComboItem(ComboBox15, InputAT_C, InputAT_TW, InputAT_E)
        Call AddComboItem(ComboBox16, InputRanage_C, InputRanage_TW, InputRanage_E)
        Call AddComboItem(ComboBox17, Input_C, Input_TW, Input_E)
        Call AddComboItem(ComboBox18, InputAV_C, InputAV_TW, InputAV_E)
        Call AddComboItem(ComboBox19, InputAT_C, InputAT_TW, InputAT_E)
        Call AddComboItem(ComboBox20, InputRanage_C, InputRanage_TW, InputRanage_E)
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = BigConfig_Input.ConfigList(0).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Input.ConfigList(1).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Input.ConfigList(2).IndataValue
            ComboBox4.SelectedIndex = BigConfig_Input.ConfigList(3).IndataValue
            EditConfig_1.CValue = BigConfig_Input.ConfigList(4).IndataValue
            TextBox1.Text = Config_string.开关量输入口1显示字符串
            ComboBox5.SelectedIndex = BigConfig_Input.ConfigList(15).IndataValue
            ComboBox6.SelectedIndex = BigConfig_Input.ConfigList(16).IndataValue
            ComboBox7.SelectedIndex = BigConfig_Input.ConfigList(17).IndataValue
            ComboBox8.SelectedIndex = BigConfig_Input.ConfigList(18).IndataValue
            EditConfig_2.CValue = BigConfig_Input.ConfigList(19).IndataValue
            TextBox2.Text = Config_string.开关量输入口2显示字符串
            ComboBox9.SelectedIndex = BigConfig_Input.ConfigList(30).IndataValue
            ComboBox10.SelectedIndex = BigConfig_Input.ConfigList(31).IndataValue
            ComboBox11.SelectedIndex = BigConfig_Input.ConfigList(32).IndataValue
            ComboBox12.SelectedIndex = BigConfig_Input.ConfigList(33).IndataValue
            EditConfig_3.CValue = BigConfig_Input.ConfigList(34).IndataValue
            TextBox3.Text = Config_string.开关量输入口3显示字符串
            ComboBox13.SelectedIndex = BigConfig_Input.ConfigList(45).IndataValue
            ComboBox14.SelectedIndex = BigConfig_Input.ConfigList(46).IndataValue
            ComboBox15.SelectedIndex = BigConfig_Input.ConfigList(47).IndataValue
            ComboBox16.SelectedIndex = BigConfig_Input.ConfigList(48).IndataValue
            EditConfig_4.CValue = BigConfig_Input.ConfigList(49).IndataValue
            TextBox4.Text = Config_string.开关量输入口4显示字符串
            ComboBox17.SelectedIndex = BigConfig_Input.ConfigList(60).IndataValue
            ComboBox18.SelectedIndex = BigConfig_Input.ConfigList(61).IndataValue
            ComboBox19.SelectedIndex = BigConfig_Input.ConfigList(62).IndataValue
            ComboBox20.SelectedIndex = BigConfig_Input.ConfigList(63).IndataValue
            EditConfig_5.CValue = BigConfig_Input.ConfigList(64).IndataValue
            TextBox5.Text = Config_string.开关量输入口5显示字符串
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        BigConfig_Input.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Input.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
        BigConfig_Input.ConfigList(2).IndataValue = ComboBox3.SelectedIndex
        BigConfig_Input.ConfigList(3).IndataValue = ComboBox4.SelectedIndex
        BigConfig_Input.ConfigList(4).IndataValue = EditConfig_1.CValue
        Config_string.开关量输入口1显示字符串 = TextBox1.Text
        BigConfig_Input.ConfigList(15).IndataValue = ComboBox5.SelectedIndex
        BigConfig_Input.ConfigList(16).IndataValue = ComboBox6.SelectedIndex
        BigConfig_Input.ConfigList(17).IndataValue = ComboBox7.SelectedIndex
        BigConfig_Input.ConfigList(18).IndataValue = ComboBox8.SelectedIndex
        BigConfig_Input.ConfigList(19).IndataValue = EditConfig_2.CValue
        Config_string.开关量输入口2显示字符串 = TextBox2.Text
        BigConfig_Input.ConfigList(30).IndataValue = ComboBox9.SelectedIndex
        BigConfig_Input.ConfigList(31).IndataValue = ComboBox10.SelectedIndex
        BigConfig_Input.ConfigList(32).IndataValue = ComboBox11.SelectedIndex
        BigConfig_Input.ConfigList(33).IndataValue = ComboBox12.SelectedIndex
        BigConfig_Input.ConfigList(34).IndataValue = EditConfig_3.CValue
        Config_string.开关量输入口3显示字符串 = TextBox3.Text
        BigConfig_Input.ConfigList(45).IndataValue = ComboBox13.SelectedIndex
        BigConfig_Input.ConfigList(46).IndataValue = ComboBox14.SelectedIndex
        BigConfig_Input.ConfigList(47).IndataValue = ComboBox15.SelectedIndex
        BigConfig_Input.ConfigList(48).IndataValue = ComboBox16.SelectedIndex
        BigConfig_Input.ConfigList(49).IndataValue = EditConfig_4.CValue
        Config_string.开关量输入口4显示字符串 = TextBox4.Text
        BigConfig_Input.ConfigList(60).IndataValue = ComboBox17.SelectedIndex
        BigConfig_Input.ConfigList(61).IndataValue = ComboBox18.SelectedIndex
        BigConfig_Input.ConfigList(62).IndataValue = ComboBox19.SelectedIndex
        BigConfig_Input.ConfigList(63).IndataValue = ComboBox20.SelectedIndex
        BigConfig_Input.ConfigList(64).IndataValue = EditConfig_5.CValue
        Config_string.开关量输入口5显示字符串 = TextBox5.Text
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "开关量输入"
            Me.Label1.Text = "输入口1功能"
            Me.Label2.Text = "输入口1有效电平"
            Me.Label3.Text = "输入口1动作"
            Me.Label4.Text = "输入口1有效范围"
            Me.EditConfig_1.CName = "输入口1延时"
            Me.Label5.Text = "输入口1显示字符串"
            Me.Label6.Text = "输入口2功能"
            Me.Label7.Text = "输入口2有效电平"
            Me.Label8.Text = "输入口2动作"
            Me.Label9.Text = "输入口2有效范围"
            Me.EditConfig_2.CName = "输入口2延时"
            Me.Label10.Text = "输入口2显示字符串"
            Me.Label11.Text = "输入口3功能"
            Me.Label12.Text = "输入口3有效电平"
            Me.Label13.Text = "输入口3动作"
            Me.Label14.Text = "输入口3有效范围"
            Me.EditConfig_3.CName = "输入口3延时"
            Me.Label15.Text = "输入口3显示字符串"
            Me.Label16.Text = "输入口4功能"
            Me.Label17.Text = "输入口4有效电平"
            Me.Label18.Text = "输入口4动作"
            Me.Label19.Text = "输入口4有效范围"
            Me.EditConfig_4.CName = "输入口4延时"
            Me.Label20.Text = "输入口4显示字符串"
            Me.Label21.Text = "输入口5功能"
            Me.Label22.Text = "输入口5有效电平"
            Me.Label23.Text = "输入口5动作"
            Me.Label24.Text = "输入口5有效范围"
            Me.EditConfig_5.CName = "输入口5延时"
            Me.Label25.Text = "输入口5显示字符串"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "開關量輸入"
            Me.Label1.Text = "輸入口1功能"
            Me.Label2.Text = "輸入口1有效電平"
            Me.Label3.Text = "輸入口1動作"
            Me.Label4.Text = "輸入口1有效範圍"
            Me.EditConfig_1.CName = "輸入口1延時"
            Me.Label5.Text = "輸入口1顯示字符串"
            Me.Label6.Text = "輸入口2功能"
            Me.Label7.Text = "輸入口2有效電平"
            Me.Label8.Text = "輸入口2動作"
            Me.Label9.Text = "輸入口2有效範圍"
            Me.EditConfig_2.CName = "輸入口2延時"
            Me.Label10.Text = "輸入口2顯示字符串"
            Me.Label11.Text = "輸入口3功能"
            Me.Label12.Text = "輸入口3有效電平"
            Me.Label13.Text = "輸入口3動作"
            Me.Label14.Text = "輸入口3有效範圍"
            Me.EditConfig_3.CName = "輸入口3延時"
            Me.Label15.Text = "輸入口3顯示字符串"
            Me.Label16.Text = "輸入口4功能"
            Me.Label17.Text = "輸入口4有效電平"
            Me.Label18.Text = "輸入口4動作"
            Me.Label19.Text = "輸入口4有效範圍"
            Me.EditConfig_4.CName = "輸入口4延時"
            Me.Label20.Text = "輸入口4顯示字符串"
            Me.Label21.Text = "輸入口5功能"
            Me.Label22.Text = "輸入口5有效電平"
            Me.Label23.Text = "輸入口5動作"
            Me.Label24.Text = "輸入口5有效範圍"
            Me.EditConfig_5.CName = "輸入口5延時"
            Me.Label25.Text = "輸入口5顯示字符串"
        Else
            Me.GroupBox1.Text = "Digital Inputs"
            Me.Label1.Text = "Input 1 Function"
            Me.Label2.Text = "Input 1 Active"
            Me.Label3.Text = "Input 1 Action"
            Me.Label4.Text = "Input 1 Range"
            Me.EditConfig_1.CName = "Input 1 Delay"
            Me.Label5.Text = "Input 1 Label"
            Me.Label6.Text = "Input 2 Function"
            Me.Label7.Text = "Input 2 Active"
            Me.Label8.Text = "Input 2 Action"
            Me.Label9.Text = "Input 2 Range"
            Me.EditConfig_2.CName = "Input 2 Delay"
            Me.Label10.Text = "Input 2 Label"
            Me.Label11.Text = "Input 3 Function"
            Me.Label12.Text = "Input 3 Active"
            Me.Label13.Text = "Input 3 Action"
            Me.Label14.Text = "Input 3 Range"
            Me.EditConfig_3.CName = "Input 3 Delay"
            Me.Label15.Text = "Input 3 Label"
            Me.Label16.Text = "Input 4 Function"
            Me.Label17.Text = "Input 4 Active"
            Me.Label18.Text = "Input 4 Action"
            Me.Label19.Text = "Input 4 Range"
            Me.EditConfig_4.CName = "Input 4 Delay"
            Me.Label20.Text = "Input 4 Label"
            Me.Label21.Text = "Input 5 Function"
            Me.Label22.Text = "Input 5 Active"
            Me.Label23.Text = "Input 5 Action"
            Me.Label24.Text = "Input 5 Range"
            Me.EditConfig_5.CName = "Input 5 Delay"
            Me.Label25.Text = "Input 5 Label"
        End If
    End Sub
End Class
