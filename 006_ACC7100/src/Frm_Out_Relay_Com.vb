Imports NorleNix

Public Class Frm_Out_Relay_Com

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Common_ACC7100.AddComboItem(ComboBox1, ParaSet_ACC7100.Output_C, ParaSet_ACC7100.Output_TW, ParaSet_ACC7100.Output_E)
        Common_ACC7100.AddComboItem(ComboBox2, ParaSet_ACC7100.OutputAndAV_C, ParaSet_ACC7100.OutputAndAV_TW, ParaSet_ACC7100.OutputAndAV_E)
        Common_ACC7100.AddComboItem(ComboBox3, ParaSet_ACC7100.Output_C, ParaSet_ACC7100.Output_TW, ParaSet_ACC7100.Output_E)
        Common_ACC7100.AddComboItem(ComboBox4, ParaSet_ACC7100.OutputAndAV_C, ParaSet_ACC7100.OutputAndAV_TW, ParaSet_ACC7100.OutputAndAV_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            If Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 0).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 0).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 1).IndataValue < ComboBox2.Items.Count Then ComboBox2.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 1).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 2).IndataValue < ComboBox3.Items.Count Then ComboBox3.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 2).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 3).IndataValue < ComboBox4.Items.Count Then ComboBox4.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 3).IndataValue
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 4).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 5).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 6).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 7).IndataValue
            EditConfig_5.CValue = Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 8).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 0).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 1).IndataValue = ComboBox2.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 2).IndataValue = ComboBox3.SelectedIndex
            If ComboBox4.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 3).IndataValue = ComboBox4.SelectedIndex
            Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 4).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 5).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 6).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 7).IndataValue = EditConfig_4.CValue
            Define_ACC7100.BigConfig_Output.ConfigList(58 + 9 * ((Common_ACC7100.GetsNumber(Me.Text) \ 10 - 1) \ 2) + 8).IndataValue = EditConfig_5.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "自定义组合输出"
            Label1.Text = "输出条件1"
            Label2.Text = "条件1有效方式"
            Label3.Text = "输出条件2"
            Label4.Text = "条件2有效方式"
            EditConfig_1.CName = "参数4"
            EditConfig_2.CName = "参数5"
            EditConfig_3.CName = "参数6"
            EditConfig_4.CName = "参数7"
            EditConfig_5.CName = "参数8"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "自定義組合輸出"
            Label1.Text = "輸出條件1"
            Label2.Text = "條件1有效方式"
            Label3.Text = "輸出條件2"
            Label4.Text = "條件2有效方式"
            EditConfig_1.CName = "參數4"
            EditConfig_2.CName = "參數5"
            EditConfig_3.CName = "參數6"
            EditConfig_4.CName = "參數7"
            EditConfig_5.CName = "參數8"
        Else
            GroupBox1.Text = "Custom Combined Output"
            Label1.Text = "Condition 1"
            Label2.Text = "Condition 1 Active"
            Label3.Text = "Condition 2"
            Label4.Text = "Condition 2 Active"
            EditConfig_1.CName = "Setting 4"
            EditConfig_2.CName = "Setting 5"
            EditConfig_3.CName = "Setting 6"
            EditConfig_4.CName = "Setting 7"
            EditConfig_5.CName = "Setting 8"
        End If
    End Sub

End Class
