Imports NorleNix.Common

Public Class Frm_Output

    Private Sub Frm_Output_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Output_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = BigConfig_Output.ConfigList(1).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Output.ConfigList(0).IndataValue
            ComboBox3.SelectedIndex = BigConfig_Output.ConfigList(3).IndataValue
            ComboBox4.SelectedIndex = BigConfig_Output.ConfigList(2).IndataValue
            ComboBox5.SelectedIndex = BigConfig_Output.ConfigList(5).IndataValue
            ComboBox6.SelectedIndex = BigConfig_Output.ConfigList(4).IndataValue
            ComboBox7.SelectedIndex = BigConfig_Output.ConfigList(7).IndataValue
            ComboBox8.SelectedIndex = BigConfig_Output.ConfigList(6).IndataValue
            ComboBox9.SelectedIndex = BigConfig_Output.ConfigList(9).IndataValue
            ComboBox10.SelectedIndex = BigConfig_Output.ConfigList(8).IndataValue
            ComboBox11.SelectedIndex = BigConfig_Output.ConfigList(11).IndataValue
            ComboBox12.SelectedIndex = BigConfig_Output.ConfigList(10).IndataValue
            EditConfig_1.CValue = BigConfig_Output.ConfigList(12).IndataValue
            EditConfig_2.CValue = BigConfig_Output.ConfigList(13).IndataValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Output.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Output.ConfigList(0).IndataValue = ComboBox2.SelectedIndex
            BigConfig_Output.ConfigList(3).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Output.ConfigList(2).IndataValue = ComboBox4.SelectedIndex
            BigConfig_Output.ConfigList(5).IndataValue = ComboBox5.SelectedIndex
            BigConfig_Output.ConfigList(4).IndataValue = ComboBox6.SelectedIndex
            BigConfig_Output.ConfigList(7).IndataValue = ComboBox7.SelectedIndex
            BigConfig_Output.ConfigList(6).IndataValue = ComboBox8.SelectedIndex
            BigConfig_Output.ConfigList(9).IndataValue = ComboBox9.SelectedIndex
            BigConfig_Output.ConfigList(8).IndataValue = ComboBox10.SelectedIndex
            BigConfig_Output.ConfigList(11).IndataValue = ComboBox11.SelectedIndex
            BigConfig_Output.ConfigList(10).IndataValue = ComboBox12.SelectedIndex
            BigConfig_Output.ConfigList(12).IndataValue = EditConfig_1.CValue
            BigConfig_Output.ConfigList(13).IndataValue = EditConfig_2.CValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "继电器输出"
            Label1.Text = "输出口1功能"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(ParaSet_ACC4100.Output_C)
            Label2.Text = "输出口1输出类型"
            ComboBox2.Items.Clear()
            ComboBox2.Items.AddRange(ParaSet_ACC4100.OutputAV_C)
            Label3.Text = "输出口2功能"
            ComboBox3.Items.Clear()
            ComboBox3.Items.AddRange(ParaSet_ACC4100.Output_C)
            Label4.Text = "输出口2输出类型"
            ComboBox4.Items.Clear()
            ComboBox4.Items.AddRange(ParaSet_ACC4100.OutputAV_C)
            Label5.Text = "输出口3功能"
            ComboBox5.Items.Clear()
            ComboBox5.Items.AddRange(ParaSet_ACC4100.Output_C)
            Label6.Text = "输出口3输出类型"
            ComboBox6.Items.Clear()
            ComboBox6.Items.AddRange(ParaSet_ACC4100.OutputAV_C)
            Label7.Text = "输出口4功能"
            ComboBox7.Items.Clear()
            ComboBox7.Items.AddRange(ParaSet_ACC4100.Output_C)
            Label8.Text = "输出口4输出类型"
            ComboBox8.Items.Clear()
            ComboBox8.Items.AddRange(ParaSet_ACC4100.OutputAV_C)
            Label9.Text = "输出口5功能"
            ComboBox9.Items.Clear()
            ComboBox9.Items.AddRange(ParaSet_ACC4100.Output_C)
            Label10.Text = "输出口5输出类型"
            ComboBox10.Items.Clear()
            ComboBox10.Items.AddRange(ParaSet_ACC4100.OutputAV_C)
            Label11.Text = "输出口6功能"
            ComboBox11.Items.Clear()
            ComboBox11.Items.AddRange(ParaSet_ACC4100.Output_C)
            Label12.Text = "输出口6输出类型"
            ComboBox12.Items.Clear()
            ComboBox12.Items.AddRange(ParaSet_ACC4100.OutputAV_C)
            EditConfig_1.CName = "输出参数12"
            EditConfig_2.CName = "输出参数13"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "繼電器輸出"
            Label1.Text = "輸出口1功能"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(ParaSet_ACC4100.Output_TW)
            Label2.Text = "輸出口1輸出類型"
            ComboBox2.Items.Clear()
            ComboBox2.Items.AddRange(ParaSet_ACC4100.OutputAV_TW)
            Label3.Text = "輸出口2功能"
            ComboBox3.Items.Clear()
            ComboBox3.Items.AddRange(ParaSet_ACC4100.Output_TW)
            Label4.Text = "輸出口2輸出類型"
            ComboBox4.Items.Clear()
            ComboBox4.Items.AddRange(ParaSet_ACC4100.OutputAV_TW)
            Label5.Text = "輸出口3功能"
            ComboBox5.Items.Clear()
            ComboBox5.Items.AddRange(ParaSet_ACC4100.Output_TW)
            Label6.Text = "輸出口3輸出類型"
            ComboBox6.Items.Clear()
            ComboBox6.Items.AddRange(ParaSet_ACC4100.OutputAV_TW)
            Label7.Text = "輸出口4功能"
            ComboBox7.Items.Clear()
            ComboBox7.Items.AddRange(ParaSet_ACC4100.Output_TW)
            Label8.Text = "輸出口4輸出類型"
            ComboBox8.Items.Clear()
            ComboBox8.Items.AddRange(ParaSet_ACC4100.OutputAV_TW)
            Label9.Text = "輸出口5功能"
            ComboBox9.Items.Clear()
            ComboBox9.Items.AddRange(ParaSet_ACC4100.Output_TW)
            Label10.Text = "輸出口5輸出類型"
            ComboBox10.Items.Clear()
            ComboBox10.Items.AddRange(ParaSet_ACC4100.OutputAV_TW)
            Label11.Text = "輸出口6功能"
            ComboBox11.Items.Clear()
            ComboBox11.Items.AddRange(ParaSet_ACC4100.Output_TW)
            Label12.Text = "輸出口6輸出類型"
            ComboBox12.Items.Clear()
            ComboBox12.Items.AddRange(ParaSet_ACC4100.OutputAV_TW)
            EditConfig_1.CName = "輸出參數12"
            EditConfig_2.CName = "輸出參數13"
        Else
            GroupBox1.Text = "Relay Outputs"
            Label1.Text = "Output 1 Function"
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(ParaSet_ACC4100.Output_E)
            Label2.Text = "Output 1 Type"
            ComboBox2.Items.Clear()
            ComboBox2.Items.AddRange(ParaSet_ACC4100.OutputAV_E)
            Label3.Text = "Output 2 Function"
            ComboBox3.Items.Clear()
            ComboBox3.Items.AddRange(ParaSet_ACC4100.Output_E)
            Label4.Text = "Output 2 Type"
            ComboBox4.Items.Clear()
            ComboBox4.Items.AddRange(ParaSet_ACC4100.OutputAV_E)
            Label5.Text = "Output 3 Function"
            ComboBox5.Items.Clear()
            ComboBox5.Items.AddRange(ParaSet_ACC4100.Output_E)
            Label6.Text = "Output 3 Type"
            ComboBox6.Items.Clear()
            ComboBox6.Items.AddRange(ParaSet_ACC4100.OutputAV_E)
            Label7.Text = "Output 4 Function"
            ComboBox7.Items.Clear()
            ComboBox7.Items.AddRange(ParaSet_ACC4100.Output_E)
            Label8.Text = "Output 4 Type"
            ComboBox8.Items.Clear()
            ComboBox8.Items.AddRange(ParaSet_ACC4100.OutputAV_E)
            Label9.Text = "Output 5 Function"
            ComboBox9.Items.Clear()
            ComboBox9.Items.AddRange(ParaSet_ACC4100.Output_E)
            Label10.Text = "Output 5 Type"
            ComboBox10.Items.Clear()
            ComboBox10.Items.AddRange(ParaSet_ACC4100.OutputAV_E)
            Label11.Text = "Output 6 Function"
            ComboBox11.Items.Clear()
            ComboBox11.Items.AddRange(ParaSet_ACC4100.Output_E)
            Label12.Text = "Output 6 Type"
            ComboBox12.Items.Clear()
            ComboBox12.Items.AddRange(ParaSet_ACC4100.OutputAV_E)
            EditConfig_1.CName = "Output Parameter 12"
            EditConfig_2.CName = "Output Parameter 13"
        End If
    End Sub
End Class
