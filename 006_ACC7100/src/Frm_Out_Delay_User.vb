Imports NorleNix

Public Class Frm_Out_Delay_User

    Private Sub Frm_Out_Delay_User_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Common_ACC7100.AddComboItem(ComboBox1, ParaSet_ACC7100.CycleMode_C, ParaSet_ACC7100.CycleMode_TW, ParaSet_ACC7100.CycleMode_E)
        Common_ACC7100.AddComboItem(ComboBox2, ParaSet_ACC7100.WeekList_C, ParaSet_ACC7100.WeekList_TW, ParaSet_ACC7100.WeekList_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Out_Delay_User_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Out_Delay_User_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Reading As Boolean

    Private Sub ReadValue()
        Reading = True
        Try
            CheckBox1.Checked = (Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 0).IndataValue = 1)
            If Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 1).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 1).IndataValue
            If Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 2).IndataValue < ComboBox2.Items.Count Then ComboBox2.SelectedIndex = Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 2).IndataValue
            EditConfig_1.CValue = Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 3).IndataValue
            EditConfig_2.CValue = Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 4).IndataValue
            EditConfig_3.CValue = Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 5).IndataValue
            EditConfig_4.CValue = Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 6).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        Finally
            Reading = False
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 0).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            If ComboBox1.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 1).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 2).IndataValue = ComboBox2.SelectedIndex
            Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 3).IndataValue = EditConfig_1.CValue
            Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 4).IndataValue = EditConfig_2.CValue
            Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 5).IndataValue = EditConfig_3.CValue
            Define_ACC7100.BigConfig_Output.ConfigList(16 + 7 * (Common_ACC7100.GetsNumber(Me.Text) - 1) + 6).IndataValue = EditConfig_4.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "自定义时间段输出"
            CheckBox1.Text = "使能"
            Label1.Text = "周期"
            Label2.Text = "星期"
            EditConfig_1.CName = "开始 时"
            EditConfig_2.CName = "开始 分"
            EditConfig_3.CName = "结束 时"
            EditConfig_4.CName = "结束 分"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "自定義時間段輸出"
            CheckBox1.Text = "使能"
            Label1.Text = "週期"
            Label2.Text = "星期"
            EditConfig_1.CName = "開始 時"
            EditConfig_2.CName = "開始 分"
            EditConfig_3.CName = "結束 時"
            EditConfig_4.CName = "結束 分"
        Else
            GroupBox1.Text = "Custom Period Output"
            CheckBox1.Text = "Enable"
            Label1.Text = "Cycle"
            Label2.Text = "Day of Week"
            EditConfig_1.CName = "Start Hour"
            EditConfig_2.CName = "Start Minute"
            EditConfig_3.CName = "End Hour"
            EditConfig_4.CName = "End Minute"
        End If
    End Sub

End Class
