Imports NorleNix

Public Class Frm_Input

    Private Sub Frm_Input_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Common_ACC7100.AddComboItem(ComboBox1, ParaSet_ACC7100.Input_C, ParaSet_ACC7100.Input_TW, ParaSet_ACC7100.Input_E)
        Common_ACC7100.AddComboItem(ComboBox2, ParaSet_ACC7100.InputAV_C, ParaSet_ACC7100.InputAV_TW, ParaSet_ACC7100.InputAV_E)
        Common_ACC7100.AddComboItem(ComboBox3, ParaSet_ACC7100.InputAT_C, ParaSet_ACC7100.InputAT_TW, ParaSet_ACC7100.InputAT_E)
        Common_ACC7100.AddComboItem(ComboBox4, ParaSet_ACC7100.InputRanage_C, ParaSet_ACC7100.InputRanage_TW, ParaSet_ACC7100.InputRanage_E)
        Common_ACC7100.AddComboItem(ComboBox5, ParaSet_ACC7100.Input_C, ParaSet_ACC7100.Input_TW, ParaSet_ACC7100.Input_E)
        Common_ACC7100.AddComboItem(ComboBox6, ParaSet_ACC7100.InputAV_C, ParaSet_ACC7100.InputAV_TW, ParaSet_ACC7100.InputAV_E)
        Common_ACC7100.AddComboItem(ComboBox7, ParaSet_ACC7100.InputAT_C, ParaSet_ACC7100.InputAT_TW, ParaSet_ACC7100.InputAT_E)
        Common_ACC7100.AddComboItem(ComboBox8, ParaSet_ACC7100.InputRanage_C, ParaSet_ACC7100.InputRanage_TW, ParaSet_ACC7100.InputRanage_E)
        Common_ACC7100.AddComboItem(ComboBox9, ParaSet_ACC7100.Input_C, ParaSet_ACC7100.Input_TW, ParaSet_ACC7100.Input_E)
        Common_ACC7100.AddComboItem(ComboBox10, ParaSet_ACC7100.InputAV_C, ParaSet_ACC7100.InputAV_TW, ParaSet_ACC7100.InputAV_E)
        Common_ACC7100.AddComboItem(ComboBox11, ParaSet_ACC7100.InputAT_C, ParaSet_ACC7100.InputAT_TW, ParaSet_ACC7100.InputAT_E)
        Common_ACC7100.AddComboItem(ComboBox12, ParaSet_ACC7100.InputRanage_C, ParaSet_ACC7100.InputRanage_TW, ParaSet_ACC7100.InputRanage_E)
        Common_ACC7100.AddComboItem(ComboBox13, ParaSet_ACC7100.Input_C, ParaSet_ACC7100.Input_TW, ParaSet_ACC7100.Input_E)
        Common_ACC7100.AddComboItem(ComboBox14, ParaSet_ACC7100.InputAV_C, ParaSet_ACC7100.InputAV_TW, ParaSet_ACC7100.InputAV_E)
        Common_ACC7100.AddComboItem(ComboBox15, ParaSet_ACC7100.InputAT_C, ParaSet_ACC7100.InputAT_TW, ParaSet_ACC7100.InputAT_E)
        Common_ACC7100.AddComboItem(ComboBox16, ParaSet_ACC7100.InputRanage_C, ParaSet_ACC7100.InputRanage_TW, ParaSet_ACC7100.InputRanage_E)
        Common_ACC7100.AddComboItem(ComboBox17, ParaSet_ACC7100.Input_C, ParaSet_ACC7100.Input_TW, ParaSet_ACC7100.Input_E)
        Common_ACC7100.AddComboItem(ComboBox18, ParaSet_ACC7100.InputAV_C, ParaSet_ACC7100.InputAV_TW, ParaSet_ACC7100.InputAV_E)
        Common_ACC7100.AddComboItem(ComboBox19, ParaSet_ACC7100.InputAT_C, ParaSet_ACC7100.InputAT_TW, ParaSet_ACC7100.InputAT_E)
        Common_ACC7100.AddComboItem(ComboBox20, ParaSet_ACC7100.InputRanage_C, ParaSet_ACC7100.InputRanage_TW, ParaSet_ACC7100.InputRanage_E)
        Common_ACC7100.AddComboItem(ComboBox21, ParaSet_ACC7100.Input_C, ParaSet_ACC7100.Input_TW, ParaSet_ACC7100.Input_E)
        Common_ACC7100.AddComboItem(ComboBox22, ParaSet_ACC7100.InputAV_C, ParaSet_ACC7100.InputAV_TW, ParaSet_ACC7100.InputAV_E)
        Common_ACC7100.AddComboItem(ComboBox23, ParaSet_ACC7100.InputAT_C, ParaSet_ACC7100.InputAT_TW, ParaSet_ACC7100.InputAT_E)
        Common_ACC7100.AddComboItem(ComboBox24, ParaSet_ACC7100.InputRanage_C, ParaSet_ACC7100.InputRanage_TW, ParaSet_ACC7100.InputRanage_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            If Define_ACC7100.BigConfig_Input.ConfigList(0).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(0).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(1).IndataValue < ComboBox2.Items.Count Then ComboBox2.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(1).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(2).IndataValue < ComboBox3.Items.Count Then ComboBox3.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(2).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(3).IndataValue < ComboBox4.Items.Count Then ComboBox4.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(3).IndataValue
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Input.ConfigList(4).IndataValue
            TextBox1.Text = GetLabel1()
            If Define_ACC7100.BigConfig_Input.ConfigList(15).IndataValue < ComboBox5.Items.Count Then ComboBox5.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(15).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(16).IndataValue < ComboBox6.Items.Count Then ComboBox6.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(16).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(17).IndataValue < ComboBox7.Items.Count Then ComboBox7.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(17).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(18).IndataValue < ComboBox8.Items.Count Then ComboBox8.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(18).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Input.ConfigList(19).IndataValue
            TextBox2.Text = GetLabel2()
            If Define_ACC7100.BigConfig_Input.ConfigList(30).IndataValue < ComboBox9.Items.Count Then ComboBox9.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(30).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(31).IndataValue < ComboBox10.Items.Count Then ComboBox10.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(31).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(32).IndataValue < ComboBox11.Items.Count Then ComboBox11.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(32).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(33).IndataValue < ComboBox12.Items.Count Then ComboBox12.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(33).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Input.ConfigList(34).IndataValue
            TextBox3.Text = GetLabel3()
            If Define_ACC7100.BigConfig_Input.ConfigList(45).IndataValue < ComboBox13.Items.Count Then ComboBox13.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(45).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(46).IndataValue < ComboBox14.Items.Count Then ComboBox14.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(46).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(47).IndataValue < ComboBox15.Items.Count Then ComboBox15.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(47).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(48).IndataValue < ComboBox16.Items.Count Then ComboBox16.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(48).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Input.ConfigList(49).IndataValue
            TextBox4.Text = GetLabel4()
            If Define_ACC7100.BigConfig_Input.ConfigList(60).IndataValue < ComboBox17.Items.Count Then ComboBox17.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(60).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(61).IndataValue < ComboBox18.Items.Count Then ComboBox18.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(61).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(62).IndataValue < ComboBox19.Items.Count Then ComboBox19.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(62).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(63).IndataValue < ComboBox20.Items.Count Then ComboBox20.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(63).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Input.ConfigList(64).IndataValue
            TextBox5.Text = GetLabel5()
            If Define_ACC7100.BigConfig_Input.ConfigList(75).IndataValue < ComboBox21.Items.Count Then ComboBox21.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(75).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(76).IndataValue < ComboBox22.Items.Count Then ComboBox22.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(76).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(77).IndataValue < ComboBox23.Items.Count Then ComboBox23.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(77).IndataValue
            If Define_ACC7100.BigConfig_Input.ConfigList(78).IndataValue < ComboBox24.Items.Count Then ComboBox24.SelectedIndex = Define_ACC7100.BigConfig_Input.ConfigList(78).IndataValue
            EditConfig_6.CValue = Define_ACC7100.BigConfig_Input.ConfigList(79).IndataValue
            TextBox6.Text = GetLabel6()
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(2).IndataValue = ComboBox3.SelectedIndex
            If ComboBox4.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(3).IndataValue = ComboBox4.SelectedIndex
            Define_ACC7100.BigConfig_Input.ConfigList(4).IndataValue = EditConfig_1.CValue
            SetLabel1(TextBox1.Text)
            If ComboBox5.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(15).IndataValue = ComboBox5.SelectedIndex
            If ComboBox6.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(16).IndataValue = ComboBox6.SelectedIndex
            If ComboBox7.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(17).IndataValue = ComboBox7.SelectedIndex
            If ComboBox8.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(18).IndataValue = ComboBox8.SelectedIndex
            Define_ACC7100.BigConfig_Input.ConfigList(19).IndataValue = EditConfig_2.CValue
            SetLabel2(TextBox2.Text)
            If ComboBox9.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(30).IndataValue = ComboBox9.SelectedIndex
            If ComboBox10.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(31).IndataValue = ComboBox10.SelectedIndex
            If ComboBox11.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(32).IndataValue = ComboBox11.SelectedIndex
            If ComboBox12.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(33).IndataValue = ComboBox12.SelectedIndex
            Define_ACC7100.BigConfig_Input.ConfigList(34).IndataValue = EditConfig_3.CValue
            SetLabel3(TextBox3.Text)
            If ComboBox13.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(45).IndataValue = ComboBox13.SelectedIndex
            If ComboBox14.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(46).IndataValue = ComboBox14.SelectedIndex
            If ComboBox15.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(47).IndataValue = ComboBox15.SelectedIndex
            If ComboBox16.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(48).IndataValue = ComboBox16.SelectedIndex
            Define_ACC7100.BigConfig_Input.ConfigList(49).IndataValue = EditConfig_4.CValue
            SetLabel4(TextBox4.Text)
            If ComboBox17.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(60).IndataValue = ComboBox17.SelectedIndex
            If ComboBox18.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(61).IndataValue = ComboBox18.SelectedIndex
            If ComboBox19.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(62).IndataValue = ComboBox19.SelectedIndex
            If ComboBox20.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(63).IndataValue = ComboBox20.SelectedIndex
            Define_ACC7100.BigConfig_Input.ConfigList(64).IndataValue = EditConfig_5.CValue
            SetLabel5(TextBox5.Text)
            If ComboBox21.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(75).IndataValue = ComboBox21.SelectedIndex
            If ComboBox22.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(76).IndataValue = ComboBox22.SelectedIndex
            If ComboBox23.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(77).IndataValue = ComboBox23.SelectedIndex
            If ComboBox24.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Input.ConfigList(78).IndataValue = ComboBox24.SelectedIndex
            Define_ACC7100.BigConfig_Input.ConfigList(79).IndataValue = EditConfig_6.CValue
            SetLabel6(TextBox6.Text)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "输入口设置"
            Label1.Text = "输入口1 功能"
            Label2.Text = "输入口1 有效"
            Label3.Text = "输入口1 动作"
            Label4.Text = "输入口1 范围"
            EditConfig_1.CName = "输入口1 延时(s)"
            Label5.Text = "输入口1 显示名称"
            Label6.Text = "输入口2 功能"
            Label7.Text = "输入口2 有效"
            Label8.Text = "输入口2 动作"
            Label9.Text = "输入口2 范围"
            EditConfig_2.CName = "输入口2 延时(s)"
            Label10.Text = "输入口2 显示名称"
            Label11.Text = "输入口3 功能"
            Label12.Text = "输入口3 有效"
            Label13.Text = "输入口3 动作"
            Label14.Text = "输入口3 范围"
            EditConfig_3.CName = "输入口3 延时(s)"
            Label15.Text = "输入口3 显示名称"
            Label16.Text = "输入口4 功能"
            Label17.Text = "输入口4 有效"
            Label18.Text = "输入口4 动作"
            Label19.Text = "输入口4 范围"
            EditConfig_4.CName = "输入口4 延时(s)"
            Label20.Text = "输入口4 显示名称"
            Label21.Text = "输入口5 功能"
            Label22.Text = "输入口5 有效"
            Label23.Text = "输入口5 动作"
            Label24.Text = "输入口5 范围"
            EditConfig_5.CName = "输入口5 延时(s)"
            Label25.Text = "输入口5 显示名称"
            Label26.Text = "输入口6 功能"
            Label27.Text = "输入口6 有效"
            Label28.Text = "输入口6 动作"
            Label29.Text = "输入口6 范围"
            EditConfig_6.CName = "输入口6 延时(s)"
            Label30.Text = "输入口6 显示名称"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "輸入口設置"
            Label1.Text = "輸入口1 功能"
            Label2.Text = "輸入口1 有效"
            Label3.Text = "輸入口1 動作"
            Label4.Text = "輸入口1 範圍"
            EditConfig_1.CName = "輸入口1 延時(s)"
            Label5.Text = "輸入口1 顯示名稱"
            Label6.Text = "輸入口2 功能"
            Label7.Text = "輸入口2 有效"
            Label8.Text = "輸入口2 動作"
            Label9.Text = "輸入口2 範圍"
            EditConfig_2.CName = "輸入口2 延時(s)"
            Label10.Text = "輸入口2 顯示名稱"
            Label11.Text = "輸入口3 功能"
            Label12.Text = "輸入口3 有效"
            Label13.Text = "輸入口3 動作"
            Label14.Text = "輸入口3 範圍"
            EditConfig_3.CName = "輸入口3 延時(s)"
            Label15.Text = "輸入口3 顯示名稱"
            Label16.Text = "輸入口4 功能"
            Label17.Text = "輸入口4 有效"
            Label18.Text = "輸入口4 動作"
            Label19.Text = "輸入口4 範圍"
            EditConfig_4.CName = "輸入口4 延時(s)"
            Label20.Text = "輸入口4 顯示名稱"
            Label21.Text = "輸入口5 功能"
            Label22.Text = "輸入口5 有效"
            Label23.Text = "輸入口5 動作"
            Label24.Text = "輸入口5 範圍"
            EditConfig_5.CName = "輸入口5 延時(s)"
            Label25.Text = "輸入口5 顯示名稱"
            Label26.Text = "輸入口6 功能"
            Label27.Text = "輸入口6 有效"
            Label28.Text = "輸入口6 動作"
            Label29.Text = "輸入口6 範圍"
            EditConfig_6.CName = "輸入口6 延時(s)"
            Label30.Text = "輸入口6 顯示名稱"
        Else
            GroupBox1.Text = "Input Set"
            Label1.Text = "Input 1 Function"
            Label2.Text = "Input 1 Active"
            Label3.Text = "Input 1 Action"
            Label4.Text = "Input 1 Range"
            EditConfig_1.CName = "Input 1 Delay (s)"
            Label5.Text = "Input 1 Label"
            Label6.Text = "Input 2 Function"
            Label7.Text = "Input 2 Active"
            Label8.Text = "Input 2 Action"
            Label9.Text = "Input 2 Range"
            EditConfig_2.CName = "Input 2 Delay (s)"
            Label10.Text = "Input 2 Label"
            Label11.Text = "Input 3 Function"
            Label12.Text = "Input 3 Active"
            Label13.Text = "Input 3 Action"
            Label14.Text = "Input 3 Range"
            EditConfig_3.CName = "Input 3 Delay (s)"
            Label15.Text = "Input 3 Label"
            Label16.Text = "Input 4 Function"
            Label17.Text = "Input 4 Active"
            Label18.Text = "Input 4 Action"
            Label19.Text = "Input 4 Range"
            EditConfig_4.CName = "Input 4 Delay (s)"
            Label20.Text = "Input 4 Label"
            Label21.Text = "Input 5 Function"
            Label22.Text = "Input 5 Active"
            Label23.Text = "Input 5 Action"
            Label24.Text = "Input 5 Range"
            EditConfig_5.CName = "Input 5 Delay (s)"
            Label25.Text = "Input 5 Label"
            Label26.Text = "Input 6 Function"
            Label27.Text = "Input 6 Active"
            Label28.Text = "Input 6 Action"
            Label29.Text = "Input 6 Range"
            EditConfig_6.CName = "Input 6 Delay (s)"
            Label30.Text = "Input 6 Label"
        End If
    End Sub

    Private Function GetLabel1() As String
        Return Define_ACC7100.Config_string.开关量输入口1显示字符串
    End Function

    Private Sub SetLabel1(ByVal Value As String)
        Define_ACC7100.Config_string.开关量输入口1显示字符串 = Value
    End Sub
    Private Function GetLabel2() As String
        Return Define_ACC7100.Config_string.开关量输入口2显示字符串
    End Function

    Private Sub SetLabel2(ByVal Value As String)
        Define_ACC7100.Config_string.开关量输入口2显示字符串 = Value
    End Sub
    Private Function GetLabel3() As String
        Return Define_ACC7100.Config_string.开关量输入口3显示字符串
    End Function

    Private Sub SetLabel3(ByVal Value As String)
        Define_ACC7100.Config_string.开关量输入口3显示字符串 = Value
    End Sub
    Private Function GetLabel4() As String
        Return Define_ACC7100.Config_string.开关量输入口4显示字符串
    End Function

    Private Sub SetLabel4(ByVal Value As String)
        Define_ACC7100.Config_string.开关量输入口4显示字符串 = Value
    End Sub
    Private Function GetLabel5() As String
        Return Define_ACC7100.Config_string.开关量输入口5显示字符串
    End Function

    Private Sub SetLabel5(ByVal Value As String)
        Define_ACC7100.Config_string.开关量输入口5显示字符串 = Value
    End Sub
    Private Function GetLabel6() As String
        Return Define_ACC7100.Config_string.开关量输入口6显示字符串
    End Function

    Private Sub SetLabel6(ByVal Value As String)
        Define_ACC7100.Config_string.开关量输入口6显示字符串 = Value
    End Sub
End Class
