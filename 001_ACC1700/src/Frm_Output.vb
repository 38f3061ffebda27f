Imports NorleNix.Common
Public Class Frm_Output

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Output_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Output_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call AddComboItem(ComboBox1, Output_C, Output_TW, Output_E)
        Call AddComboItem(ComboBox2, OutputAV_C, OutputAV_TW, OutputAV_E)
        Call AddComboItem(ComboBox3, Output_C, Output_TW, Output_E)
        Call AddComboItem(ComboBox4, OutputAV_C, OutputAV_TW, OutputAV_E)
        Call AddComboItem(ComboBox5, Output_C, Output_TW, Output_E)
        Call AddComboItem(ComboBox6, OutputAV_C, OutputAV_TW, OutputAV_E)
        Call AddComboItem(ComboBox7, Output_C, Output_TW, Output_E)
        Call AddComboItem(ComboBox8, OutputAV_C, OutputAV_TW, OutputAV_E)
        Call Linguister()
        Call ReadValue()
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
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        BigConfig_Output.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Output.ConfigList(0).IndataValue = ComboBox2.SelectedIndex
        BigConfig_Output.ConfigList(3).IndataValue = ComboBox3.SelectedIndex
        BigConfig_Output.ConfigList(2).IndataValue = ComboBox4.SelectedIndex
        BigConfig_Output.ConfigList(5).IndataValue = ComboBox5.SelectedIndex
        BigConfig_Output.ConfigList(4).IndataValue = ComboBox6.SelectedIndex
        BigConfig_Output.ConfigList(7).IndataValue = ComboBox7.SelectedIndex
        BigConfig_Output.ConfigList(6).IndataValue = ComboBox8.SelectedIndex
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "继电器输出"
            Me.Label1.Text = "继电器输出1"
            Me.Label2.Text = "继电器输出1类型"
            Me.Label3.Text = "继电器输出2"
            Me.Label4.Text = "继电器输出2类型"
            Me.Label5.Text = "继电器输出3"
            Me.Label6.Text = "继电器输出3类型"
            Me.Label7.Text = "继电器输出4"
            Me.Label8.Text = "继电器输出4类型"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "繼電器輸出"
            Me.Label1.Text = "繼電器輸出1"
            Me.Label2.Text = "繼電器輸出1類型"
            Me.Label3.Text = "繼電器輸出2"
            Me.Label4.Text = "繼電器輸出2類型"
            Me.Label5.Text = "繼電器輸出3"
            Me.Label6.Text = "繼電器輸出3類型"
            Me.Label7.Text = "繼電器輸出4"
            Me.Label8.Text = "繼電器輸出4類型"
        Else
            Me.GroupBox1.Text = "Relay Outputs"
            Me.Label1.Text = "Relay Output 1"
            Me.Label2.Text = "Relay Output 1 Type"
            Me.Label3.Text = "Relay Output 2"
            Me.Label4.Text = "Relay Output 2 Type"
            Me.Label5.Text = "Relay Output 3"
            Me.Label6.Text = "Relay Output 3 Type"
            Me.Label7.Text = "Relay Output 4"
            Me.Label8.Text = "Relay Output 4 Type"
        End If
    End Sub
End Class
