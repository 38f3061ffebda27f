Imports NorleNix.Common

Public Class Frm_Out_Delay_User

    ''' <summary>First Output word of the custom period named by the last digit of the node text (1 to 6).</summary>
    Private Function B() As Integer
        Return 14 + 6 * (Val(Strings.Right(GetsNumber(Me.Text), 1)) - 1)
    End Function

    Private Sub Frm_Out_Delay_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_Out_Delay_User_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Out_Delay_User_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Output.ConfigList(B + 0).IndataValue
            EditConfig_2.CValue = BigConfig_Output.ConfigList(B + 1).IndataValue
            EditConfig_3.CValue = BigConfig_Output.ConfigList(B + 2).IndataValue
            EditConfig_4.CValue = BigConfig_Output.ConfigList(B + 3).IndataValue
            EditConfig_5.CValue = BigConfig_Output.ConfigList(B + 4).IndataValue
            EditConfig_6.CValue = BigConfig_Output.ConfigList(B + 5).IndataValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_Output.ConfigList(B + 0).IndataValue = EditConfig_1.CValue
            BigConfig_Output.ConfigList(B + 1).IndataValue = EditConfig_2.CValue
            BigConfig_Output.ConfigList(B + 2).IndataValue = EditConfig_3.CValue
            BigConfig_Output.ConfigList(B + 3).IndataValue = EditConfig_4.CValue
            BigConfig_Output.ConfigList(B + 4).IndataValue = EditConfig_5.CValue
            BigConfig_Output.ConfigList(B + 5).IndataValue = EditConfig_6.CValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "自定义时间段输出"
            EditConfig_1.CName = "时间段参数1"
            EditConfig_2.CName = "时间段参数2"
            EditConfig_3.CName = "时间段参数3"
            EditConfig_4.CName = "时间段参数4"
            EditConfig_5.CName = "时间段参数5"
            EditConfig_6.CName = "时间段参数6"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "自定義時間段輸出"
            EditConfig_1.CName = "時間段參數1"
            EditConfig_2.CName = "時間段參數2"
            EditConfig_3.CName = "時間段參數3"
            EditConfig_4.CName = "時間段參數4"
            EditConfig_5.CName = "時間段參數5"
            EditConfig_6.CName = "時間段參數6"
        Else
            GroupBox1.Text = "Custom Period Output"
            EditConfig_1.CName = "Period Parameter 1"
            EditConfig_2.CName = "Period Parameter 2"
            EditConfig_3.CName = "Period Parameter 3"
            EditConfig_4.CName = "Period Parameter 4"
            EditConfig_5.CName = "Period Parameter 5"
            EditConfig_6.CName = "Period Parameter 6"
        End If
    End Sub
End Class
