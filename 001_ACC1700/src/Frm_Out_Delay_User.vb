Imports NorleNix.Common
Public Class Frm_Out_Delay_User

    ''' <summary>First ConfigList index of the block this page edits.</summary>
    Dim Base As Integer

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Out_Delay_User_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Out_Delay_User_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Out_Delay_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Base = 8 + 7 * (Val(Strings.Right(GetsNumber(Me.Text), 1)) - 1)
        Call AddComboItem(ComboBox1, Output_C, Output_TW, Output_E)
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ComboBox1.SelectedIndex = BigConfig_Output.ConfigList(Base + 0).IndataValue
            EditConfig_1.CValue = BigConfig_Output.ConfigList(Base + 1).IndataValue
            EditConfig_2.CValue = BigConfig_Output.ConfigList(Base + 2).IndataValue
            EditConfig_3.CValue = BigConfig_Output.ConfigList(Base + 3).IndataValue
            EditConfig_4.CValue = BigConfig_Output.ConfigList(Base + 4).IndataValue
            EditConfig_5.CValue = BigConfig_Output.ConfigList(Base + 5).IndataValue
            EditConfig_6.CValue = BigConfig_Output.ConfigList(Base + 6).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        BigConfig_Output.ConfigList(Base + 0).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Output.ConfigList(Base + 1).IndataValue = EditConfig_1.CValue
        BigConfig_Output.ConfigList(Base + 2).IndataValue = EditConfig_2.CValue
        BigConfig_Output.ConfigList(Base + 3).IndataValue = EditConfig_3.CValue
        BigConfig_Output.ConfigList(Base + 4).IndataValue = EditConfig_4.CValue
        BigConfig_Output.ConfigList(Base + 5).IndataValue = EditConfig_5.CValue
        BigConfig_Output.ConfigList(Base + 6).IndataValue = EditConfig_6.CValue
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "自定义时段输出"
            Me.Label1.Text = "输出内容"
            Me.EditConfig_1.CName = "时段设置1"
            Me.EditConfig_2.CName = "时段设置2"
            Me.EditConfig_3.CName = "时段设置3"
            Me.EditConfig_4.CName = "时段设置4"
            Me.EditConfig_5.CName = "时段设置5"
            Me.EditConfig_6.CName = "时段设置6"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "自定義時段輸出"
            Me.Label1.Text = "輸出內容"
            Me.EditConfig_1.CName = "時段設置1"
            Me.EditConfig_2.CName = "時段設置2"
            Me.EditConfig_3.CName = "時段設置3"
            Me.EditConfig_4.CName = "時段設置4"
            Me.EditConfig_5.CName = "時段設置5"
            Me.EditConfig_6.CName = "時段設置6"
        Else
            Me.GroupBox1.Text = "Custom Period Output"
            Me.Label1.Text = "Output Content"
            Me.EditConfig_1.CName = "Period Setting 1"
            Me.EditConfig_2.CName = "Period Setting 2"
            Me.EditConfig_3.CName = "Period Setting 3"
            Me.EditConfig_4.CName = "Period Setting 4"
            Me.EditConfig_5.CName = "Period Setting 5"
            Me.EditConfig_6.CName = "Period Setting 6"
        End If
    End Sub
End Class
