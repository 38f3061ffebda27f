Imports NorleNix.Common
Public Class Frm_Maintain

    ''' <summary>First ConfigList index of the block this page edits.</summary>
    Dim Base As Integer

    Private Function GetMaintainString() As String
        Select Case Val(Me.Tag)
            Case 8 : Return Config_string.维护8标签
            Case 9 : Return Config_string.维护9标签
            Case 10 : Return Config_string.维护10标签
            Case Else : Return ""
        End Select
    End Function
    Private Sub SetMaintainString(ByVal s As String)
        Select Case Val(Me.Tag)
            Case 8 : Config_string.维护8标签 = s
            Case 9 : Config_string.维护9标签 = s
            Case 10 : Config_string.维护10标签 = s
        End Select
    End Sub

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Maintain_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Maintain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Maintain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Base = 20 * (Val(Me.Tag) - 1)
        TextBox1.Enabled = Val(Me.Tag) >= 8
        Call AddComboItem(ComboBox1, MaintainActionType_C, MaintainActionType_TW, MaintainActionType_E)
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            CheckBox1.Checked = IIf(BigConfig_Maintain.ConfigList(Base + 0).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_Maintain.ConfigList(Base + 1).IndataValue
            EditConfig_2.CValue = BigConfig_Maintain.ConfigList(Base + 2).IndataValue
            EditConfig_3.CValue = BigConfig_Maintain.ConfigList(Base + 3).IndataValue
            EditConfig_4.CValue = BigConfig_Maintain.ConfigList(Base + 4).IndataValue
            ComboBox1.SelectedIndex = BigConfig_Maintain.ConfigList(Base + 5).IndataValue
            EditConfig_5.CValue = BigConfig_Maintain.ConfigList(Base + 6).IndataValue
            EditConfig_6.CValue = BigConfig_Maintain.ConfigList(Base + 7).IndataValue
            CheckBox2.Checked = IIf(BigConfig_Maintain.ConfigList(Base + 8).IndataValue = 1, True, False)
            EditConfig_7.CValue = BigConfig_Maintain.ConfigList(Base + 9).IndataValue
            TextBox1.Text = GetMaintainString()
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        BigConfig_Maintain.ConfigList(Base + 0).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        BigConfig_Maintain.ConfigList(Base + 1).IndataValue = EditConfig_1.CValue
        BigConfig_Maintain.ConfigList(Base + 2).IndataValue = EditConfig_2.CValue
        BigConfig_Maintain.ConfigList(Base + 3).IndataValue = EditConfig_3.CValue
        BigConfig_Maintain.ConfigList(Base + 4).IndataValue = EditConfig_4.CValue
        BigConfig_Maintain.ConfigList(Base + 5).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Maintain.ConfigList(Base + 6).IndataValue = EditConfig_5.CValue
        BigConfig_Maintain.ConfigList(Base + 7).IndataValue = EditConfig_6.CValue
        BigConfig_Maintain.ConfigList(Base + 8).IndataValue = IIf(CheckBox2.Checked, 1, 0)
        BigConfig_Maintain.ConfigList(Base + 9).IndataValue = EditConfig_7.CValue
        SetMaintainString(TextBox1.Text)
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "维护设置"
            Me.CheckBox1.Text = "维护使能"
            Me.EditConfig_1.CName = "维护间隔"
            Me.EditConfig_2.CName = "维护设置2"
            Me.EditConfig_3.CName = "提前警告"
            Me.EditConfig_4.CName = "维护设置4"
            Me.Label1.Text = "报警动作"
            Me.EditConfig_5.CName = "维护设置6"
            Me.EditConfig_6.CName = "维护设置7"
            Me.CheckBox2.Text = "维护复位"
            Me.EditConfig_7.CName = "维护设置9"
            Me.Label2.Text = "维护标签"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "維護設置"
            Me.CheckBox1.Text = "維護使能"
            Me.EditConfig_1.CName = "維護間隔"
            Me.EditConfig_2.CName = "維護設置2"
            Me.EditConfig_3.CName = "提前警告"
            Me.EditConfig_4.CName = "維護設置4"
            Me.Label1.Text = "報警動作"
            Me.EditConfig_5.CName = "維護設置6"
            Me.EditConfig_6.CName = "維護設置7"
            Me.CheckBox2.Text = "維護復位"
            Me.EditConfig_7.CName = "維護設置9"
            Me.Label2.Text = "維護標籤"
        Else
            Me.GroupBox1.Text = "Maintenance"
            Me.CheckBox1.Text = "Maintenance Enable"
            Me.EditConfig_1.CName = "Interval"
            Me.EditConfig_2.CName = "Setting 2"
            Me.EditConfig_3.CName = "Warn Before"
            Me.EditConfig_4.CName = "Setting 4"
            Me.Label1.Text = "Alarm Action"
            Me.EditConfig_5.CName = "Setting 6"
            Me.EditConfig_6.CName = "Setting 7"
            Me.CheckBox2.Text = "Reset Maintenance"
            Me.EditConfig_7.CName = "Setting 9"
            Me.Label2.Text = "Maintenance Label"
        End If
    End Sub
End Class
