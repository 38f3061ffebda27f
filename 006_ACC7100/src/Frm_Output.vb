Imports NorleNix

Public Class Frm_Output

    Private Sub Frm_Output_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Common_ACC7100.AddComboItem(ComboBox1, ParaSet_ACC7100.OutputAV_C, ParaSet_ACC7100.OutputAV_TW, ParaSet_ACC7100.OutputAV_E)
        Common_ACC7100.AddComboItem(ComboBox2, ParaSet_ACC7100.Output_C, ParaSet_ACC7100.Output_TW, ParaSet_ACC7100.Output_E)
        Common_ACC7100.AddComboItem(ComboBox3, ParaSet_ACC7100.OutputAV_C, ParaSet_ACC7100.OutputAV_TW, ParaSet_ACC7100.OutputAV_E)
        Common_ACC7100.AddComboItem(ComboBox4, ParaSet_ACC7100.Output_C, ParaSet_ACC7100.Output_TW, ParaSet_ACC7100.Output_E)
        Common_ACC7100.AddComboItem(ComboBox5, ParaSet_ACC7100.OutputAV_C, ParaSet_ACC7100.OutputAV_TW, ParaSet_ACC7100.OutputAV_E)
        Common_ACC7100.AddComboItem(ComboBox6, ParaSet_ACC7100.Output_C, ParaSet_ACC7100.Output_TW, ParaSet_ACC7100.Output_E)
        Common_ACC7100.AddComboItem(ComboBox7, ParaSet_ACC7100.OutputAV_C, ParaSet_ACC7100.OutputAV_TW, ParaSet_ACC7100.OutputAV_E)
        Common_ACC7100.AddComboItem(ComboBox8, ParaSet_ACC7100.Output_C, ParaSet_ACC7100.Output_TW, ParaSet_ACC7100.Output_E)
        Common_ACC7100.AddComboItem(ComboBox9, ParaSet_ACC7100.OutputAV_C, ParaSet_ACC7100.OutputAV_TW, ParaSet_ACC7100.OutputAV_E)
        Common_ACC7100.AddComboItem(ComboBox10, ParaSet_ACC7100.Output_C, ParaSet_ACC7100.Output_TW, ParaSet_ACC7100.Output_E)
        Common_ACC7100.AddComboItem(ComboBox11, ParaSet_ACC7100.OutputAV_C, ParaSet_ACC7100.OutputAV_TW, ParaSet_ACC7100.OutputAV_E)
        Common_ACC7100.AddComboItem(ComboBox12, ParaSet_ACC7100.Output_C, ParaSet_ACC7100.Output_TW, ParaSet_ACC7100.Output_E)
        Common_ACC7100.AddComboItem(ComboBox13, ParaSet_ACC7100.OutputAV_C, ParaSet_ACC7100.OutputAV_TW, ParaSet_ACC7100.OutputAV_E)
        Common_ACC7100.AddComboItem(ComboBox14, ParaSet_ACC7100.Output_C, ParaSet_ACC7100.Output_TW, ParaSet_ACC7100.Output_E)
        Common_ACC7100.AddComboItem(ComboBox15, ParaSet_ACC7100.OutputAV_C, ParaSet_ACC7100.OutputAV_TW, ParaSet_ACC7100.OutputAV_E)
        Common_ACC7100.AddComboItem(ComboBox16, ParaSet_ACC7100.Output_C, ParaSet_ACC7100.Output_TW, ParaSet_ACC7100.Output_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Output_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            If Define_ACC7100.BigConfig_Output.ConfigList(0).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(0).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(1).IndataValue < ComboBox2.Items.Count Then ComboBox2.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(1).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(2).IndataValue < ComboBox3.Items.Count Then ComboBox3.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(2).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(3).IndataValue < ComboBox4.Items.Count Then ComboBox4.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(3).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(4).IndataValue < ComboBox5.Items.Count Then ComboBox5.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(4).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(5).IndataValue < ComboBox6.Items.Count Then ComboBox6.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(5).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(6).IndataValue < ComboBox7.Items.Count Then ComboBox7.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(6).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(7).IndataValue < ComboBox8.Items.Count Then ComboBox8.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(7).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(8).IndataValue < ComboBox9.Items.Count Then ComboBox9.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(8).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(9).IndataValue < ComboBox10.Items.Count Then ComboBox10.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(9).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(10).IndataValue < ComboBox11.Items.Count Then ComboBox11.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(10).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(11).IndataValue < ComboBox12.Items.Count Then ComboBox12.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(11).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(12).IndataValue < ComboBox13.Items.Count Then ComboBox13.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(12).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(13).IndataValue < ComboBox14.Items.Count Then ComboBox14.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(13).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(14).IndataValue < ComboBox15.Items.Count Then ComboBox15.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(14).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(15).IndataValue < ComboBox16.Items.Count Then ComboBox16.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(15).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(0).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(1).IndataValue = ComboBox2.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(2).IndataValue = ComboBox3.SelectedIndex
            If ComboBox4.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(3).IndataValue = ComboBox4.SelectedIndex
            If ComboBox5.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(4).IndataValue = ComboBox5.SelectedIndex
            If ComboBox6.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(5).IndataValue = ComboBox6.SelectedIndex
            If ComboBox7.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(6).IndataValue = ComboBox7.SelectedIndex
            If ComboBox8.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(7).IndataValue = ComboBox8.SelectedIndex
            If ComboBox9.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(8).IndataValue = ComboBox9.SelectedIndex
            If ComboBox10.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(9).IndataValue = ComboBox10.SelectedIndex
            If ComboBox11.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(10).IndataValue = ComboBox11.SelectedIndex
            If ComboBox12.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(11).IndataValue = ComboBox12.SelectedIndex
            If ComboBox13.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(12).IndataValue = ComboBox13.SelectedIndex
            If ComboBox14.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(13).IndataValue = ComboBox14.SelectedIndex
            If ComboBox15.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(14).IndataValue = ComboBox15.SelectedIndex
            If ComboBox16.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(15).IndataValue = ComboBox16.SelectedIndex
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "继电器输出设置"
            Label1.Text = "输出口1 类型"
            Label2.Text = "输出口1 功能"
            Label3.Text = "输出口2 类型"
            Label4.Text = "输出口2 功能"
            Label5.Text = "输出口3 类型"
            Label6.Text = "输出口3 功能"
            Label7.Text = "输出口4 类型"
            Label8.Text = "输出口4 功能"
            Label9.Text = "输出口5 类型"
            Label10.Text = "输出口5 功能"
            Label11.Text = "输出口6 类型"
            Label12.Text = "输出口6 功能"
            Label13.Text = "输出口7 类型"
            Label14.Text = "输出口7 功能"
            Label15.Text = "输出口8 类型"
            Label16.Text = "输出口8 功能"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "繼電器輸出設置"
            Label1.Text = "輸出口1 類型"
            Label2.Text = "輸出口1 功能"
            Label3.Text = "輸出口2 類型"
            Label4.Text = "輸出口2 功能"
            Label5.Text = "輸出口3 類型"
            Label6.Text = "輸出口3 功能"
            Label7.Text = "輸出口4 類型"
            Label8.Text = "輸出口4 功能"
            Label9.Text = "輸出口5 類型"
            Label10.Text = "輸出口5 功能"
            Label11.Text = "輸出口6 類型"
            Label12.Text = "輸出口6 功能"
            Label13.Text = "輸出口7 類型"
            Label14.Text = "輸出口7 功能"
            Label15.Text = "輸出口8 類型"
            Label16.Text = "輸出口8 功能"
        Else
            GroupBox1.Text = "Relay Outputs"
            Label1.Text = "Output 1 Type"
            Label2.Text = "Output 1 Function"
            Label3.Text = "Output 2 Type"
            Label4.Text = "Output 2 Function"
            Label5.Text = "Output 3 Type"
            Label6.Text = "Output 3 Function"
            Label7.Text = "Output 4 Type"
            Label8.Text = "Output 4 Function"
            Label9.Text = "Output 5 Type"
            Label10.Text = "Output 5 Function"
            Label11.Text = "Output 6 Type"
            Label12.Text = "Output 6 Function"
            Label13.Text = "Output 7 Type"
            Label14.Text = "Output 7 Function"
            Label15.Text = "Output 8 Type"
            Label16.Text = "Output 8 Function"
        End If
    End Sub

End Class
