' Input page: 5 inputs x 26 registers (+0 function, +1..5 settings, +6..25 label).
Public Class Frm_Input

    Private Sub Frm_Input_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_ACC5100.AddComboItem(ComboBox1, ParaSet_ACC5100.Input_C, ParaSet_ACC5100.Input_TW, ParaSet_ACC5100.Input_E)
        Common_ACC5100.AddComboItem(ComboBox2, ParaSet_ACC5100.InputAV_C, ParaSet_ACC5100.InputAV_TW, ParaSet_ACC5100.InputAV_E)
        Common_ACC5100.AddComboItem(ComboBox3, ParaSet_ACC5100.InputAT_C, ParaSet_ACC5100.InputAT_TW, ParaSet_ACC5100.InputAT_E)
        Common_ACC5100.AddComboItem(ComboBox4, ParaSet_ACC5100.InputRanage_C, ParaSet_ACC5100.InputRanage_TW, ParaSet_ACC5100.InputRanage_E)
        Common_ACC5100.AddComboItem(ComboBox8, ParaSet_ACC5100.Input_C, ParaSet_ACC5100.Input_TW, ParaSet_ACC5100.Input_E)
        Common_ACC5100.AddComboItem(ComboBox9, ParaSet_ACC5100.InputAV_C, ParaSet_ACC5100.InputAV_TW, ParaSet_ACC5100.InputAV_E)
        Common_ACC5100.AddComboItem(ComboBox10, ParaSet_ACC5100.InputAT_C, ParaSet_ACC5100.InputAT_TW, ParaSet_ACC5100.InputAT_E)
        Common_ACC5100.AddComboItem(ComboBox11, ParaSet_ACC5100.InputRanage_C, ParaSet_ACC5100.InputRanage_TW, ParaSet_ACC5100.InputRanage_E)
        Common_ACC5100.AddComboItem(ComboBox15, ParaSet_ACC5100.Input_C, ParaSet_ACC5100.Input_TW, ParaSet_ACC5100.Input_E)
        Common_ACC5100.AddComboItem(ComboBox16, ParaSet_ACC5100.InputAV_C, ParaSet_ACC5100.InputAV_TW, ParaSet_ACC5100.InputAV_E)
        Common_ACC5100.AddComboItem(ComboBox17, ParaSet_ACC5100.InputAT_C, ParaSet_ACC5100.InputAT_TW, ParaSet_ACC5100.InputAT_E)
        Common_ACC5100.AddComboItem(ComboBox18, ParaSet_ACC5100.InputRanage_C, ParaSet_ACC5100.InputRanage_TW, ParaSet_ACC5100.InputRanage_E)
        Common_ACC5100.AddComboItem(ComboBox22, ParaSet_ACC5100.Input_C, ParaSet_ACC5100.Input_TW, ParaSet_ACC5100.Input_E)
        Common_ACC5100.AddComboItem(ComboBox23, ParaSet_ACC5100.InputAV_C, ParaSet_ACC5100.InputAV_TW, ParaSet_ACC5100.InputAV_E)
        Common_ACC5100.AddComboItem(ComboBox24, ParaSet_ACC5100.InputAT_C, ParaSet_ACC5100.InputAT_TW, ParaSet_ACC5100.InputAT_E)
        Common_ACC5100.AddComboItem(ComboBox25, ParaSet_ACC5100.InputRanage_C, ParaSet_ACC5100.InputRanage_TW, ParaSet_ACC5100.InputRanage_E)
        Common_ACC5100.AddComboItem(ComboBox29, ParaSet_ACC5100.Input_C, ParaSet_ACC5100.Input_TW, ParaSet_ACC5100.Input_E)
        Common_ACC5100.AddComboItem(ComboBox30, ParaSet_ACC5100.InputAV_C, ParaSet_ACC5100.InputAV_TW, ParaSet_ACC5100.InputAV_E)
        Common_ACC5100.AddComboItem(ComboBox31, ParaSet_ACC5100.InputAT_C, ParaSet_ACC5100.InputAT_TW, ParaSet_ACC5100.InputAT_E)
        Common_ACC5100.AddComboItem(ComboBox32, ParaSet_ACC5100.InputRanage_C, ParaSet_ACC5100.InputRanage_TW, ParaSet_ACC5100.InputRanage_E)
        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(0).IndataValue < ComboBox1.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(0).IndataValue, -1)
            ComboBox2.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(1).IndataValue < ComboBox2.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(1).IndataValue, -1)
            ComboBox3.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(2).IndataValue < ComboBox3.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(2).IndataValue, -1)
            ComboBox4.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(3).IndataValue < ComboBox4.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(3).IndataValue, -1)
            EditConfig_5.CValue = Define_ACC5100.BigConfig_Input.ConfigList(4).IndataValue
            EditConfig_6.CValue = Define_ACC5100.BigConfig_Input.ConfigList(5).IndataValue
            TextBox7.Text = stringFromConfig(Define_ACC5100.BigConfig_Input, 6, 20, False)
            ComboBox8.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(26).IndataValue < ComboBox8.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(26).IndataValue, -1)
            ComboBox9.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(27).IndataValue < ComboBox9.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(27).IndataValue, -1)
            ComboBox10.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(28).IndataValue < ComboBox10.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(28).IndataValue, -1)
            ComboBox11.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(29).IndataValue < ComboBox11.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(29).IndataValue, -1)
            EditConfig_12.CValue = Define_ACC5100.BigConfig_Input.ConfigList(30).IndataValue
            EditConfig_13.CValue = Define_ACC5100.BigConfig_Input.ConfigList(31).IndataValue
            TextBox14.Text = stringFromConfig(Define_ACC5100.BigConfig_Input, 32, 20, False)
            ComboBox15.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(52).IndataValue < ComboBox15.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(52).IndataValue, -1)
            ComboBox16.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(53).IndataValue < ComboBox16.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(53).IndataValue, -1)
            ComboBox17.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(54).IndataValue < ComboBox17.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(54).IndataValue, -1)
            ComboBox18.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(55).IndataValue < ComboBox18.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(55).IndataValue, -1)
            EditConfig_19.CValue = Define_ACC5100.BigConfig_Input.ConfigList(56).IndataValue
            EditConfig_20.CValue = Define_ACC5100.BigConfig_Input.ConfigList(57).IndataValue
            TextBox21.Text = stringFromConfig(Define_ACC5100.BigConfig_Input, 58, 20, False)
            ComboBox22.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(78).IndataValue < ComboBox22.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(78).IndataValue, -1)
            ComboBox23.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(79).IndataValue < ComboBox23.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(79).IndataValue, -1)
            ComboBox24.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(80).IndataValue < ComboBox24.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(80).IndataValue, -1)
            ComboBox25.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(81).IndataValue < ComboBox25.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(81).IndataValue, -1)
            EditConfig_26.CValue = Define_ACC5100.BigConfig_Input.ConfigList(82).IndataValue
            EditConfig_27.CValue = Define_ACC5100.BigConfig_Input.ConfigList(83).IndataValue
            TextBox28.Text = stringFromConfig(Define_ACC5100.BigConfig_Input, 84, 20, False)
            ComboBox29.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(104).IndataValue < ComboBox29.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(104).IndataValue, -1)
            ComboBox30.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(105).IndataValue < ComboBox30.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(105).IndataValue, -1)
            ComboBox31.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(106).IndataValue < ComboBox31.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(106).IndataValue, -1)
            ComboBox32.SelectedIndex = IIf(Define_ACC5100.BigConfig_Input.ConfigList(107).IndataValue < ComboBox32.Items.Count, Define_ACC5100.BigConfig_Input.ConfigList(107).IndataValue, -1)
            EditConfig_33.CValue = Define_ACC5100.BigConfig_Input.ConfigList(108).IndataValue
            EditConfig_34.CValue = Define_ACC5100.BigConfig_Input.ConfigList(109).IndataValue
            TextBox35.Text = stringFromConfig(Define_ACC5100.BigConfig_Input, 110, 20, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(2).IndataValue = ComboBox3.SelectedIndex
            If ComboBox4.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(3).IndataValue = ComboBox4.SelectedIndex
            Define_ACC5100.BigConfig_Input.ConfigList(4).IndataValue = EditConfig_5.CValue
            Define_ACC5100.BigConfig_Input.ConfigList(5).IndataValue = EditConfig_6.CValue
            string2Config(TextBox7.Text, Define_ACC5100.BigConfig_Input, 6, 20)
            If ComboBox8.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(26).IndataValue = ComboBox8.SelectedIndex
            If ComboBox9.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(27).IndataValue = ComboBox9.SelectedIndex
            If ComboBox10.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(28).IndataValue = ComboBox10.SelectedIndex
            If ComboBox11.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(29).IndataValue = ComboBox11.SelectedIndex
            Define_ACC5100.BigConfig_Input.ConfigList(30).IndataValue = EditConfig_12.CValue
            Define_ACC5100.BigConfig_Input.ConfigList(31).IndataValue = EditConfig_13.CValue
            string2Config(TextBox14.Text, Define_ACC5100.BigConfig_Input, 32, 20)
            If ComboBox15.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(52).IndataValue = ComboBox15.SelectedIndex
            If ComboBox16.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(53).IndataValue = ComboBox16.SelectedIndex
            If ComboBox17.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(54).IndataValue = ComboBox17.SelectedIndex
            If ComboBox18.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(55).IndataValue = ComboBox18.SelectedIndex
            Define_ACC5100.BigConfig_Input.ConfigList(56).IndataValue = EditConfig_19.CValue
            Define_ACC5100.BigConfig_Input.ConfigList(57).IndataValue = EditConfig_20.CValue
            string2Config(TextBox21.Text, Define_ACC5100.BigConfig_Input, 58, 20)
            If ComboBox22.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(78).IndataValue = ComboBox22.SelectedIndex
            If ComboBox23.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(79).IndataValue = ComboBox23.SelectedIndex
            If ComboBox24.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(80).IndataValue = ComboBox24.SelectedIndex
            If ComboBox25.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(81).IndataValue = ComboBox25.SelectedIndex
            Define_ACC5100.BigConfig_Input.ConfigList(82).IndataValue = EditConfig_26.CValue
            Define_ACC5100.BigConfig_Input.ConfigList(83).IndataValue = EditConfig_27.CValue
            string2Config(TextBox28.Text, Define_ACC5100.BigConfig_Input, 84, 20)
            If ComboBox29.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(104).IndataValue = ComboBox29.SelectedIndex
            If ComboBox30.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(105).IndataValue = ComboBox30.SelectedIndex
            If ComboBox31.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(106).IndataValue = ComboBox31.SelectedIndex
            If ComboBox32.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Input.ConfigList(107).IndataValue = ComboBox32.SelectedIndex
            Define_ACC5100.BigConfig_Input.ConfigList(108).IndataValue = EditConfig_33.CValue
            Define_ACC5100.BigConfig_Input.ConfigList(109).IndataValue = EditConfig_34.CValue
            string2Config(TextBox35.Text, Define_ACC5100.BigConfig_Input, 110, 20)
            Call Get_Config_string()
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "输入口设置"
            Label1.Text = "输入口1功能"
            Label2.Text = "输入口1有效类型"
            Label3.Text = "输入口1动作"
            Label4.Text = "输入口1有效范围"
            EditConfig_5.CName = "输入口1延时"
            EditConfig_6.CName = "输入口1设置5"
            Label7.Text = "输入口1显示标签"
            Label8.Text = "输入口2功能"
            Label9.Text = "输入口2有效类型"
            Label10.Text = "输入口2动作"
            Label11.Text = "输入口2有效范围"
            EditConfig_12.CName = "输入口2延时"
            EditConfig_13.CName = "输入口2设置5"
            Label14.Text = "输入口2显示标签"
            Label15.Text = "输入口3功能"
            Label16.Text = "输入口3有效类型"
            Label17.Text = "输入口3动作"
            Label18.Text = "输入口3有效范围"
            EditConfig_19.CName = "输入口3延时"
            EditConfig_20.CName = "输入口3设置5"
            Label21.Text = "输入口3显示标签"
            Label22.Text = "输入口4功能"
            Label23.Text = "输入口4有效类型"
            Label24.Text = "输入口4动作"
            Label25.Text = "输入口4有效范围"
            EditConfig_26.CName = "输入口4延时"
            EditConfig_27.CName = "输入口4设置5"
            Label28.Text = "输入口4显示标签"
            Label29.Text = "输入口5功能"
            Label30.Text = "输入口5有效类型"
            Label31.Text = "输入口5动作"
            Label32.Text = "输入口5有效范围"
            EditConfig_33.CName = "输入口5延时"
            EditConfig_34.CName = "输入口5设置5"
            Label35.Text = "输入口5显示标签"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "輸入口設置"
            Label1.Text = "輸入口1功能"
            Label2.Text = "輸入口1有效類型"
            Label3.Text = "輸入口1動作"
            Label4.Text = "輸入口1有效範圍"
            EditConfig_5.CName = "輸入口1延時"
            EditConfig_6.CName = "輸入口1設置5"
            Label7.Text = "輸入口1顯示標簽"
            Label8.Text = "輸入口2功能"
            Label9.Text = "輸入口2有效類型"
            Label10.Text = "輸入口2動作"
            Label11.Text = "輸入口2有效範圍"
            EditConfig_12.CName = "輸入口2延時"
            EditConfig_13.CName = "輸入口2設置5"
            Label14.Text = "輸入口2顯示標簽"
            Label15.Text = "輸入口3功能"
            Label16.Text = "輸入口3有效類型"
            Label17.Text = "輸入口3動作"
            Label18.Text = "輸入口3有效範圍"
            EditConfig_19.CName = "輸入口3延時"
            EditConfig_20.CName = "輸入口3設置5"
            Label21.Text = "輸入口3顯示標簽"
            Label22.Text = "輸入口4功能"
            Label23.Text = "輸入口4有效類型"
            Label24.Text = "輸入口4動作"
            Label25.Text = "輸入口4有效範圍"
            EditConfig_26.CName = "輸入口4延時"
            EditConfig_27.CName = "輸入口4設置5"
            Label28.Text = "輸入口4顯示標簽"
            Label29.Text = "輸入口5功能"
            Label30.Text = "輸入口5有效類型"
            Label31.Text = "輸入口5動作"
            Label32.Text = "輸入口5有效範圍"
            EditConfig_33.CName = "輸入口5延時"
            EditConfig_34.CName = "輸入口5設置5"
            Label35.Text = "輸入口5顯示標簽"
        Else
            LblTitle.Text = "Inputs"
            Label1.Text = "Input 1 Function"
            Label2.Text = "Input 1 Active"
            Label3.Text = "Input 1 Action"
            Label4.Text = "Input 1 Arming"
            EditConfig_5.CName = "Input 1 Delay"
            EditConfig_6.CName = "Input 1 Setting 5"
            Label7.Text = "Input 1 Label"
            Label8.Text = "Input 2 Function"
            Label9.Text = "Input 2 Active"
            Label10.Text = "Input 2 Action"
            Label11.Text = "Input 2 Arming"
            EditConfig_12.CName = "Input 2 Delay"
            EditConfig_13.CName = "Input 2 Setting 5"
            Label14.Text = "Input 2 Label"
            Label15.Text = "Input 3 Function"
            Label16.Text = "Input 3 Active"
            Label17.Text = "Input 3 Action"
            Label18.Text = "Input 3 Arming"
            EditConfig_19.CName = "Input 3 Delay"
            EditConfig_20.CName = "Input 3 Setting 5"
            Label21.Text = "Input 3 Label"
            Label22.Text = "Input 4 Function"
            Label23.Text = "Input 4 Active"
            Label24.Text = "Input 4 Action"
            Label25.Text = "Input 4 Arming"
            EditConfig_26.CName = "Input 4 Delay"
            EditConfig_27.CName = "Input 4 Setting 5"
            Label28.Text = "Input 4 Label"
            Label29.Text = "Input 5 Function"
            Label30.Text = "Input 5 Active"
            Label31.Text = "Input 5 Action"
            Label32.Text = "Input 5 Arming"
            EditConfig_33.CName = "Input 5 Delay"
            EditConfig_34.CName = "Input 5 Setting 5"
            Label35.Text = "Input 5 Label"
        End If
    End Sub
End Class
