' Custom combined output page: the node text ends with "1-2", "3-4" or "5-6"; Output 48+12k ... +5.
Public Class Frm_Out_Relay_Com

    Private Base As Integer

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Base = 48 + 12 * ((CInt(Val(Me.Text.Substring(Me.Text.Length - 3, 1))) - 1) \ 2)
        Common_ACC5100.AddComboItem(ComboBox1, ParaSet_ACC5100.Output_C, ParaSet_ACC5100.Output_TW, ParaSet_ACC5100.Output_E)
        Common_ACC5100.AddComboItem(ComboBox2, ParaSet_ACC5100.OutputAndAV_C, ParaSet_ACC5100.OutputAndAV_TW, ParaSet_ACC5100.OutputAndAV_E)
        Common_ACC5100.AddComboItem(ComboBox3, ParaSet_ACC5100.Output_C, ParaSet_ACC5100.Output_TW, ParaSet_ACC5100.Output_E)
        Common_ACC5100.AddComboItem(ComboBox4, ParaSet_ACC5100.OutputAndAV_C, ParaSet_ACC5100.OutputAndAV_TW, ParaSet_ACC5100.OutputAndAV_E)
        Common_ACC5100.AddComboItem(ComboBox5, ParaSet_ACC5100.Output_C, ParaSet_ACC5100.Output_TW, ParaSet_ACC5100.Output_E)
        Common_ACC5100.AddComboItem(ComboBox6, ParaSet_ACC5100.OutputAndAV_C, ParaSet_ACC5100.OutputAndAV_TW, ParaSet_ACC5100.OutputAndAV_E)
        Call Linguister()
        Call ReadValue()
    End Sub

    ' When the form is re-enabled, ReadValueFlag decides the direction: reload the controls from
    ' the configuration, or copy the controls into it.
    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC5100.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(Base + 0).IndataValue < ComboBox1.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(Base + 0).IndataValue, -1)
            ComboBox2.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(Base + 1).IndataValue < ComboBox2.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(Base + 1).IndataValue, -1)
            ComboBox3.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(Base + 2).IndataValue < ComboBox3.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(Base + 2).IndataValue, -1)
            ComboBox4.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(Base + 3).IndataValue < ComboBox4.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(Base + 3).IndataValue, -1)
            ComboBox5.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(Base + 4).IndataValue < ComboBox5.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(Base + 4).IndataValue, -1)
            ComboBox6.SelectedIndex = IIf(Define_ACC5100.BigConfig_Output.ConfigList(Base + 5).IndataValue < ComboBox6.Items.Count, Define_ACC5100.BigConfig_Output.ConfigList(Base + 5).IndataValue, -1)
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(Base + 0).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(Base + 1).IndataValue = ComboBox2.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(Base + 2).IndataValue = ComboBox3.SelectedIndex
            If ComboBox4.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(Base + 3).IndataValue = ComboBox4.SelectedIndex
            If ComboBox5.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(Base + 4).IndataValue = ComboBox5.SelectedIndex
            If ComboBox6.SelectedIndex >= 0 Then Define_ACC5100.BigConfig_Output.ConfigList(Base + 5).IndataValue = ComboBox6.SelectedIndex
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            LblTitle.Text = "自定义组合输出"
            Label1.Text = "或输出1内容"
            Label2.Text = "或输出1有效类型"
            Label3.Text = "或输出2内容"
            Label4.Text = "或输出2有效类型"
            Label5.Text = "与输出内容"
            Label6.Text = "与输出有效类型"
        ElseIf NorleNix.Common.Language = 2 Then
            LblTitle.Text = "自定義組合輸出"
            Label1.Text = "或輸出1內容"
            Label2.Text = "或輸出1有效類型"
            Label3.Text = "或輸出2內容"
            Label4.Text = "或輸出2有效類型"
            Label5.Text = "与輸出內容"
            Label6.Text = "与輸出有效類型"
        Else
            LblTitle.Text = "Custom Combined Output"
            Label1.Text = "OR Output 1 Content"
            Label2.Text = "OR Output 1 Active"
            Label3.Text = "OR Output 2 Content"
            Label4.Text = "OR Output 2 Active"
            Label5.Text = "AND Output Content"
            Label6.Text = "AND Output Active"
        End If
    End Sub
End Class
