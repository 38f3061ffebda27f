Imports NorleNix.Common

Public Class Frm_Input

    Private Sub Frm_Input_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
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
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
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
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "开关量输入口"
            Label1.Text = "输入口1功能"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(ParaSet_ACC4100.Input_C)
            Label2.Text = "输入口1有效类型"
            ComboBox2.Items.Clear()
            ComboBox2.Items.AddRange(ParaSet_ACC4100.InputAV_C)
            Label3.Text = "输入口1动作"
            ComboBox3.Items.Clear()
            ComboBox3.Items.AddRange(ParaSet_ACC4100.InputAT_C)
            Label4.Text = "输入口1检测范围"
            ComboBox4.Items.Clear()
            ComboBox4.Items.AddRange(ParaSet_ACC4100.InputRanage_C)
            EditConfig_1.CName = "输入口1延时"
            Label5.Text = "输入口1显示字符串"
            Label6.Text = "输入口2功能"
            ComboBox5.Items.Clear()
            ComboBox5.Items.AddRange(ParaSet_ACC4100.Input_C)
            Label7.Text = "输入口2有效类型"
            ComboBox6.Items.Clear()
            ComboBox6.Items.AddRange(ParaSet_ACC4100.InputAV_C)
            Label8.Text = "输入口2动作"
            ComboBox7.Items.Clear()
            ComboBox7.Items.AddRange(ParaSet_ACC4100.InputAT_C)
            Label9.Text = "输入口2检测范围"
            ComboBox8.Items.Clear()
            ComboBox8.Items.AddRange(ParaSet_ACC4100.InputRanage_C)
            EditConfig_2.CName = "输入口2延时"
            Label10.Text = "输入口2显示字符串"
            Label11.Text = "输入口3功能"
            ComboBox9.Items.Clear()
            ComboBox9.Items.AddRange(ParaSet_ACC4100.Input_C)
            Label12.Text = "输入口3有效类型"
            ComboBox10.Items.Clear()
            ComboBox10.Items.AddRange(ParaSet_ACC4100.InputAV_C)
            Label13.Text = "输入口3动作"
            ComboBox11.Items.Clear()
            ComboBox11.Items.AddRange(ParaSet_ACC4100.InputAT_C)
            Label14.Text = "输入口3检测范围"
            ComboBox12.Items.Clear()
            ComboBox12.Items.AddRange(ParaSet_ACC4100.InputRanage_C)
            EditConfig_3.CName = "输入口3延时"
            Label15.Text = "输入口3显示字符串"
            Label16.Text = "输入口4功能"
            ComboBox13.Items.Clear()
            ComboBox13.Items.AddRange(ParaSet_ACC4100.Input_C)
            Label17.Text = "输入口4有效类型"
            ComboBox14.Items.Clear()
            ComboBox14.Items.AddRange(ParaSet_ACC4100.InputAV_C)
            Label18.Text = "输入口4动作"
            ComboBox15.Items.Clear()
            ComboBox15.Items.AddRange(ParaSet_ACC4100.InputAT_C)
            Label19.Text = "输入口4检测范围"
            ComboBox16.Items.Clear()
            ComboBox16.Items.AddRange(ParaSet_ACC4100.InputRanage_C)
            EditConfig_4.CName = "输入口4延时"
            Label20.Text = "输入口4显示字符串"
            Label21.Text = "输入口5功能"
            ComboBox17.Items.Clear()
            ComboBox17.Items.AddRange(ParaSet_ACC4100.Input_C)
            Label22.Text = "输入口5有效类型"
            ComboBox18.Items.Clear()
            ComboBox18.Items.AddRange(ParaSet_ACC4100.InputAV_C)
            Label23.Text = "输入口5动作"
            ComboBox19.Items.Clear()
            ComboBox19.Items.AddRange(ParaSet_ACC4100.InputAT_C)
            Label24.Text = "输入口5检测范围"
            ComboBox20.Items.Clear()
            ComboBox20.Items.AddRange(ParaSet_ACC4100.InputRanage_C)
            EditConfig_5.CName = "输入口5延时"
            Label25.Text = "输入口5显示字符串"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "開關量輸入口"
            Label1.Text = "輸入口1功能"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(ParaSet_ACC4100.Input_TW)
            Label2.Text = "輸入口1有效類型"
            ComboBox2.Items.Clear()
            ComboBox2.Items.AddRange(ParaSet_ACC4100.InputAV_TW)
            Label3.Text = "輸入口1動作"
            ComboBox3.Items.Clear()
            ComboBox3.Items.AddRange(ParaSet_ACC4100.InputAT_TW)
            Label4.Text = "輸入口1檢測範圍"
            ComboBox4.Items.Clear()
            ComboBox4.Items.AddRange(ParaSet_ACC4100.InputRanage_TW)
            EditConfig_1.CName = "輸入口1延時"
            Label5.Text = "輸入口1顯示字符串"
            Label6.Text = "輸入口2功能"
            ComboBox5.Items.Clear()
            ComboBox5.Items.AddRange(ParaSet_ACC4100.Input_TW)
            Label7.Text = "輸入口2有效類型"
            ComboBox6.Items.Clear()
            ComboBox6.Items.AddRange(ParaSet_ACC4100.InputAV_TW)
            Label8.Text = "輸入口2動作"
            ComboBox7.Items.Clear()
            ComboBox7.Items.AddRange(ParaSet_ACC4100.InputAT_TW)
            Label9.Text = "輸入口2檢測範圍"
            ComboBox8.Items.Clear()
            ComboBox8.Items.AddRange(ParaSet_ACC4100.InputRanage_TW)
            EditConfig_2.CName = "輸入口2延時"
            Label10.Text = "輸入口2顯示字符串"
            Label11.Text = "輸入口3功能"
            ComboBox9.Items.Clear()
            ComboBox9.Items.AddRange(ParaSet_ACC4100.Input_TW)
            Label12.Text = "輸入口3有效類型"
            ComboBox10.Items.Clear()
            ComboBox10.Items.AddRange(ParaSet_ACC4100.InputAV_TW)
            Label13.Text = "輸入口3動作"
            ComboBox11.Items.Clear()
            ComboBox11.Items.AddRange(ParaSet_ACC4100.InputAT_TW)
            Label14.Text = "輸入口3檢測範圍"
            ComboBox12.Items.Clear()
            ComboBox12.Items.AddRange(ParaSet_ACC4100.InputRanage_TW)
            EditConfig_3.CName = "輸入口3延時"
            Label15.Text = "輸入口3顯示字符串"
            Label16.Text = "輸入口4功能"
            ComboBox13.Items.Clear()
            ComboBox13.Items.AddRange(ParaSet_ACC4100.Input_TW)
            Label17.Text = "輸入口4有效類型"
            ComboBox14.Items.Clear()
            ComboBox14.Items.AddRange(ParaSet_ACC4100.InputAV_TW)
            Label18.Text = "輸入口4動作"
            ComboBox15.Items.Clear()
            ComboBox15.Items.AddRange(ParaSet_ACC4100.InputAT_TW)
            Label19.Text = "輸入口4檢測範圍"
            ComboBox16.Items.Clear()
            ComboBox16.Items.AddRange(ParaSet_ACC4100.InputRanage_TW)
            EditConfig_4.CName = "輸入口4延時"
            Label20.Text = "輸入口4顯示字符串"
            Label21.Text = "輸入口5功能"
            ComboBox17.Items.Clear()
            ComboBox17.Items.AddRange(ParaSet_ACC4100.Input_TW)
            Label22.Text = "輸入口5有效類型"
            ComboBox18.Items.Clear()
            ComboBox18.Items.AddRange(ParaSet_ACC4100.InputAV_TW)
            Label23.Text = "輸入口5動作"
            ComboBox19.Items.Clear()
            ComboBox19.Items.AddRange(ParaSet_ACC4100.InputAT_TW)
            Label24.Text = "輸入口5檢測範圍"
            ComboBox20.Items.Clear()
            ComboBox20.Items.AddRange(ParaSet_ACC4100.InputRanage_TW)
            EditConfig_5.CName = "輸入口5延時"
            Label25.Text = "輸入口5顯示字符串"
        Else
            GroupBox1.Text = "Digital Inputs"
            Label1.Text = "Input 1 Function"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(ParaSet_ACC4100.Input_E)
            Label2.Text = "Input 1 Active"
            ComboBox2.Items.Clear()
            ComboBox2.Items.AddRange(ParaSet_ACC4100.InputAV_E)
            Label3.Text = "Input 1 Action"
            ComboBox3.Items.Clear()
            ComboBox3.Items.AddRange(ParaSet_ACC4100.InputAT_E)
            Label4.Text = "Input 1 Range"
            ComboBox4.Items.Clear()
            ComboBox4.Items.AddRange(ParaSet_ACC4100.InputRanage_E)
            EditConfig_1.CName = "Input 1 Delay"
            Label5.Text = "Input 1 Text"
            Label6.Text = "Input 2 Function"
            ComboBox5.Items.Clear()
            ComboBox5.Items.AddRange(ParaSet_ACC4100.Input_E)
            Label7.Text = "Input 2 Active"
            ComboBox6.Items.Clear()
            ComboBox6.Items.AddRange(ParaSet_ACC4100.InputAV_E)
            Label8.Text = "Input 2 Action"
            ComboBox7.Items.Clear()
            ComboBox7.Items.AddRange(ParaSet_ACC4100.InputAT_E)
            Label9.Text = "Input 2 Range"
            ComboBox8.Items.Clear()
            ComboBox8.Items.AddRange(ParaSet_ACC4100.InputRanage_E)
            EditConfig_2.CName = "Input 2 Delay"
            Label10.Text = "Input 2 Text"
            Label11.Text = "Input 3 Function"
            ComboBox9.Items.Clear()
            ComboBox9.Items.AddRange(ParaSet_ACC4100.Input_E)
            Label12.Text = "Input 3 Active"
            ComboBox10.Items.Clear()
            ComboBox10.Items.AddRange(ParaSet_ACC4100.InputAV_E)
            Label13.Text = "Input 3 Action"
            ComboBox11.Items.Clear()
            ComboBox11.Items.AddRange(ParaSet_ACC4100.InputAT_E)
            Label14.Text = "Input 3 Range"
            ComboBox12.Items.Clear()
            ComboBox12.Items.AddRange(ParaSet_ACC4100.InputRanage_E)
            EditConfig_3.CName = "Input 3 Delay"
            Label15.Text = "Input 3 Text"
            Label16.Text = "Input 4 Function"
            ComboBox13.Items.Clear()
            ComboBox13.Items.AddRange(ParaSet_ACC4100.Input_E)
            Label17.Text = "Input 4 Active"
            ComboBox14.Items.Clear()
            ComboBox14.Items.AddRange(ParaSet_ACC4100.InputAV_E)
            Label18.Text = "Input 4 Action"
            ComboBox15.Items.Clear()
            ComboBox15.Items.AddRange(ParaSet_ACC4100.InputAT_E)
            Label19.Text = "Input 4 Range"
            ComboBox16.Items.Clear()
            ComboBox16.Items.AddRange(ParaSet_ACC4100.InputRanage_E)
            EditConfig_4.CName = "Input 4 Delay"
            Label20.Text = "Input 4 Text"
            Label21.Text = "Input 5 Function"
            ComboBox17.Items.Clear()
            ComboBox17.Items.AddRange(ParaSet_ACC4100.Input_E)
            Label22.Text = "Input 5 Active"
            ComboBox18.Items.Clear()
            ComboBox18.Items.AddRange(ParaSet_ACC4100.InputAV_E)
            Label23.Text = "Input 5 Action"
            ComboBox19.Items.Clear()
            ComboBox19.Items.AddRange(ParaSet_ACC4100.InputAT_E)
            Label24.Text = "Input 5 Range"
            ComboBox20.Items.Clear()
            ComboBox20.Items.AddRange(ParaSet_ACC4100.InputRanage_E)
            EditConfig_5.CName = "Input 5 Delay"
            Label25.Text = "Input 5 Text"
        End If
    End Sub
End Class
