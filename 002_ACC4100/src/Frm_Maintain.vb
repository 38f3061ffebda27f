Imports NorleNix.Common

Public Class Frm_Maintain

    ''' <summary>First Maintain word of maintenance item Tag (1 to 10).</summary>
    Private Function B() As Integer
        Return 20 * (CInt(Me.Tag) - 1)
    End Function

    Private Sub Frm_Maintain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        TextBox1.Visible = (CInt(Me.Tag) >= 8)
        Label1.Visible = TextBox1.Visible
        ReadValue()
    End Sub

    Private Sub Frm_Maintain_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Maintain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Maintain.ConfigList(B + 0).IndataValue
            EditConfig_2.CValue = BigConfig_Maintain.ConfigList(B + 1).IndataValue
            EditConfig_3.CValue = BigConfig_Maintain.ConfigList(B + 2).IndataValue
            EditConfig_4.CValue = BigConfig_Maintain.ConfigList(B + 3).IndataValue
            EditConfig_5.CValue = BigConfig_Maintain.ConfigList(B + 4).IndataValue
            EditConfig_6.CValue = BigConfig_Maintain.ConfigList(B + 5).IndataValue
            EditConfig_7.CValue = BigConfig_Maintain.ConfigList(B + 6).IndataValue
            EditConfig_8.CValue = BigConfig_Maintain.ConfigList(B + 7).IndataValue
            EditConfig_9.CValue = BigConfig_Maintain.ConfigList(B + 8).IndataValue
            EditConfig_10.CValue = BigConfig_Maintain.ConfigList(B + 9).IndataValue
            Select Case CInt(Me.Tag)
                Case 8
                    TextBox1.Text = Config_string.维护8标签
                Case 9
                    TextBox1.Text = Config_string.维护9标签
                Case 10
                    TextBox1.Text = Config_string.维护10标签
            End Select
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Maintain.ConfigList(B + 0).IndataValue = EditConfig_1.CValue
            BigConfig_Maintain.ConfigList(B + 1).IndataValue = EditConfig_2.CValue
            BigConfig_Maintain.ConfigList(B + 2).IndataValue = EditConfig_3.CValue
            BigConfig_Maintain.ConfigList(B + 3).IndataValue = EditConfig_4.CValue
            BigConfig_Maintain.ConfigList(B + 4).IndataValue = EditConfig_5.CValue
            BigConfig_Maintain.ConfigList(B + 5).IndataValue = EditConfig_6.CValue
            BigConfig_Maintain.ConfigList(B + 6).IndataValue = EditConfig_7.CValue
            BigConfig_Maintain.ConfigList(B + 7).IndataValue = EditConfig_8.CValue
            BigConfig_Maintain.ConfigList(B + 8).IndataValue = EditConfig_9.CValue
            BigConfig_Maintain.ConfigList(B + 9).IndataValue = EditConfig_10.CValue
            Select Case CInt(Me.Tag)
                Case 8
                    Config_string.维护8标签 = TextBox1.Text
                Case 9
                    Config_string.维护9标签 = TextBox1.Text
                Case 10
                    Config_string.维护10标签 = TextBox1.Text
            End Select
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "维护"
            EditConfig_1.CName = "维护参数0"
            EditConfig_2.CName = "维护参数1"
            EditConfig_3.CName = "维护参数2"
            EditConfig_4.CName = "维护参数3"
            EditConfig_5.CName = "维护参数4"
            EditConfig_6.CName = "维护参数5"
            EditConfig_7.CName = "维护参数6"
            EditConfig_8.CName = "维护参数7"
            EditConfig_9.CName = "维护参数8"
            EditConfig_10.CName = "维护参数9"
            Label1.Text = "维护标签"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "維護"
            EditConfig_1.CName = "維護參數0"
            EditConfig_2.CName = "維護參數1"
            EditConfig_3.CName = "維護參數2"
            EditConfig_4.CName = "維護參數3"
            EditConfig_5.CName = "維護參數4"
            EditConfig_6.CName = "維護參數5"
            EditConfig_7.CName = "維護參數6"
            EditConfig_8.CName = "維護參數7"
            EditConfig_9.CName = "維護參數8"
            EditConfig_10.CName = "維護參數9"
            Label1.Text = "維護標籤"
        Else
            GroupBox1.Text = "Maintenance"
            EditConfig_1.CName = "Maintenance Parameter 0"
            EditConfig_2.CName = "Maintenance Parameter 1"
            EditConfig_3.CName = "Maintenance Parameter 2"
            EditConfig_4.CName = "Maintenance Parameter 3"
            EditConfig_5.CName = "Maintenance Parameter 4"
            EditConfig_6.CName = "Maintenance Parameter 5"
            EditConfig_7.CName = "Maintenance Parameter 6"
            EditConfig_8.CName = "Maintenance Parameter 7"
            EditConfig_9.CName = "Maintenance Parameter 8"
            EditConfig_10.CName = "Maintenance Parameter 9"
            Label1.Text = "Maintenance Label"
        End If
    End Sub
End Class
