' Relay output page: Output 0-11 = 6 outputs x [type, function].
Public Class Frm_Output

    Private Sub Frm_Output_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_ACC5100.AddComboItem(ComboBox1, ParaSet_ACC5100.Output_C, ParaSet_ACC5100.Output_TW, ParaSet_ACC5100.Output_E)
        Common_ACC5100.AddComboItem(ComboBox2, ParaSet_ACC5100.OutputAV_C, ParaSet_ACC5100.OutputAV_TW, ParaSet_ACC5100.OutputAV_E)
        Common_ACC5100.AddComboItem(ComboBox3, ParaSet_ACC5100.Output_C, ParaSet_ACC5100.Output_TW, ParaSet_ACC5100.Output_E)
        Common_ACC5100.AddComboItem(ComboBox4, ParaSet_ACC5100.OutputAV_C, ParaSet_ACC5100.OutputAV_TW, ParaSet_ACC5100.OutputAV_E)
        Common_ACC5100.AddComboItem(ComboBox5, ParaSet_ACC5100.Output_C, ParaSet_ACC5100.Output_TW, ParaSet_ACC5100.Output_E)
        Common_ACC5100.AddComboItem(ComboBox6, ParaSet_ACC5100.OutputAV_C, ParaSet_ACC5100.OutputAV_TW, ParaSet_ACC5100.OutputAV_E)
        Common_ACC5100.AddComboItem(ComboBox7, ParaSet_ACC5100.Output_C, ParaSet_ACC5100.Output_TW, ParaSet_ACC5100.Output_E)
        Common_ACC5100.AddComboItem(ComboBox8, ParaSet_ACC5100.OutputAV_C, ParaSet_ACC5100.OutputAV_TW, ParaSet_ACC5100.OutputAV_E)
        Common_ACC5100.AddComboItem(ComboBox9, ParaSet_ACC5100.Output_C, ParaSet_ACC5100.Output_TW, ParaSet_ACC5100.Output_E)
        Common_ACC5100.AddComboItem(ComboBox10, ParaSet_ACC5100.OutputAV_C, ParaSet_ACC5100.OutputAV_TW, ParaSet_ACC5100.OutputAV_E)
        Common_ACC5100.AddComboItem(ComboBox11, ParaSet_ACC5100.Output_C, ParaSet_ACC5100.Output_TW, ParaSet_ACC5100.Output_E)
        Common_ACC5100.AddComboItem(ComboBox12, ParaSet_ACC5100.OutputAV_C, ParaSet_ACC5100.OutputAV_TW, ParaSet_ACC5100.OutputAV_E)
        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Output_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(1).IndataValue < ComboBox1.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(1).IndataValue, -1)
            ComboBox2.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(0).IndataValue < ComboBox2.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(0).IndataValue, -1)
            ComboBox3.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(3).IndataValue < ComboBox3.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(3).IndataValue, -1)
            ComboBox4.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(2).IndataValue < ComboBox4.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(2).IndataValue, -1)
            ComboBox5.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(5).IndataValue < ComboBox5.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(5).IndataValue, -1)
            ComboBox6.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(4).IndataValue < ComboBox6.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(4).IndataValue, -1)
            ComboBox7.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(7).IndataValue < ComboBox7.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(7).IndataValue, -1)
            ComboBox8.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(6).IndataValue < ComboBox8.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(6).IndataValue, -1)
            ComboBox9.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(9).IndataValue < ComboBox9.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(9).IndataValue, -1)
            ComboBox10.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(8).IndataValue < ComboBox10.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(8).IndataValue, -1)
            ComboBox11.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(11).IndataValue < ComboBox11.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(11).IndataValue, -1)
            ComboBox12.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(10).IndataValue < ComboBox12.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(10).IndataValue, -1)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(0).IndataValue = ComboBox2.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(3).IndataValue = ComboBox3.SelectedIndex
            If ComboBox4.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(2).IndataValue = ComboBox4.SelectedIndex
            If ComboBox5.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(5).IndataValue = ComboBox5.SelectedIndex
            If ComboBox6.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(4).IndataValue = ComboBox6.SelectedIndex
            If ComboBox7.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(7).IndataValue = ComboBox7.SelectedIndex
            If ComboBox8.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(6).IndataValue = ComboBox8.SelectedIndex
            If ComboBox9.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(9).IndataValue = ComboBox9.SelectedIndex
            If ComboBox10.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(8).IndataValue = ComboBox10.SelectedIndex
            If ComboBox11.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(11).IndataValue = ComboBox11.SelectedIndex
            If ComboBox12.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(10).IndataValue = ComboBox12.SelectedIndex
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "继电器输出口设置"
            Label1.Text = "输出口1功能"
            Label2.Text = "输出口1输出类型"
            Label3.Text = "输出口2功能"
            Label4.Text = "输出口2输出类型"
            Label5.Text = "输出口3功能"
            Label6.Text = "输出口3输出类型"
            Label7.Text = "输出口4功能"
            Label8.Text = "输出口4输出类型"
            Label9.Text = "输出口5功能"
            Label10.Text = "输出口5输出类型"
            Label11.Text = "输出口6功能"
            Label12.Text = "输出口6输出类型"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "繼電器輸出口設置"
            Label1.Text = "輸出口1功能"
            Label2.Text = "輸出口1輸出類型"
            Label3.Text = "輸出口2功能"
            Label4.Text = "輸出口2輸出類型"
            Label5.Text = "輸出口3功能"
            Label6.Text = "輸出口3輸出類型"
            Label7.Text = "輸出口4功能"
            Label8.Text = "輸出口4輸出類型"
            Label9.Text = "輸出口5功能"
            Label10.Text = "輸出口5輸出類型"
            Label11.Text = "輸出口6功能"
            Label12.Text = "輸出口6輸出類型"
        Else
            LblTitle.Text = "Relay Outputs"
            Label1.Text = "Output 1 Function"
            Label2.Text = "Output 1 Type"
            Label3.Text = "Output 2 Function"
            Label4.Text = "Output 2 Type"
            Label5.Text = "Output 3 Function"
            Label6.Text = "Output 3 Type"
            Label7.Text = "Output 4 Function"
            Label8.Text = "Output 4 Type"
            Label9.Text = "Output 5 Function"
            Label10.Text = "Output 5 Type"
            Label11.Text = "Output 6 Function"
            Label12.Text = "Output 6 Type"
        End If
    End Sub
End Class
