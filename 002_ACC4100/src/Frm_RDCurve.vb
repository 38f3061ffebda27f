Imports NorleNix.Common

Public Class Frm_RDCurve

    ''' <summary>First RDPressCurve word of curve Tag (0 main, 1 to 3 the alternative configurations).</summary>
    Private Function B() As Integer
        Return 12 * CInt(Me.Tag)
    End Function

    Private Sub Frm_RDCurve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub Frm_RDCurve_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_RDCurve_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_RDPressCurve.ConfigList(B + 0).IndataValue
            EditConfig_2.CValue = BigConfig_RDPressCurve.ConfigList(B + 1).IndataValue
            EditConfig_3.CValue = BigConfig_RDPressCurve.ConfigList(B + 2).IndataValue
            EditConfig_4.CValue = BigConfig_RDPressCurve.ConfigList(B + 3).IndataValue
            EditConfig_5.CValue = BigConfig_RDPressCurve.ConfigList(B + 4).IndataValue
            EditConfig_6.CValue = BigConfig_RDPressCurve.ConfigList(B + 5).IndataValue
            EditConfig_7.CValue = BigConfig_RDPressCurve.ConfigList(B + 6).IndataValue
            EditConfig_8.CValue = BigConfig_RDPressCurve.ConfigList(B + 7).IndataValue
            EditConfig_9.CValue = BigConfig_RDPressCurve.ConfigList(B + 8).IndataValue
            EditConfig_10.CValue = BigConfig_RDPressCurve.ConfigList(B + 9).IndataValue
            EditConfig_11.CValue = BigConfig_RDPressCurve.ConfigList(B + 10).IndataValue
            EditConfig_12.CValue = BigConfig_RDPressCurve.ConfigList(B + 11).IndataValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_RDPressCurve.ConfigList(B + 0).IndataValue = EditConfig_1.CValue
            BigConfig_RDPressCurve.ConfigList(B + 1).IndataValue = EditConfig_2.CValue
            BigConfig_RDPressCurve.ConfigList(B + 2).IndataValue = EditConfig_3.CValue
            BigConfig_RDPressCurve.ConfigList(B + 3).IndataValue = EditConfig_4.CValue
            BigConfig_RDPressCurve.ConfigList(B + 4).IndataValue = EditConfig_5.CValue
            BigConfig_RDPressCurve.ConfigList(B + 5).IndataValue = EditConfig_6.CValue
            BigConfig_RDPressCurve.ConfigList(B + 6).IndataValue = EditConfig_7.CValue
            BigConfig_RDPressCurve.ConfigList(B + 7).IndataValue = EditConfig_8.CValue
            BigConfig_RDPressCurve.ConfigList(B + 8).IndataValue = EditConfig_9.CValue
            BigConfig_RDPressCurve.ConfigList(B + 9).IndataValue = EditConfig_10.CValue
            BigConfig_RDPressCurve.ConfigList(B + 10).IndataValue = EditConfig_11.CValue
            BigConfig_RDPressCurve.ConfigList(B + 11).IndataValue = EditConfig_12.CValue
        Catch Ex As Exception
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "转速压力曲线"
            EditConfig_1.CName = "第1点转速"
            EditConfig_2.CName = "第2点转速"
            EditConfig_3.CName = "第3点转速"
            EditConfig_4.CName = "第4点转速"
            EditConfig_5.CName = "第5点转速"
            EditConfig_6.CName = "第6点转速"
            EditConfig_7.CName = "第1点压力"
            EditConfig_8.CName = "第2点压力"
            EditConfig_9.CName = "第3点压力"
            EditConfig_10.CName = "第4点压力"
            EditConfig_11.CName = "第5点压力"
            EditConfig_12.CName = "第6点压力"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "轉速壓力曲線"
            EditConfig_1.CName = "第1點轉速"
            EditConfig_2.CName = "第2點轉速"
            EditConfig_3.CName = "第3點轉速"
            EditConfig_4.CName = "第4點轉速"
            EditConfig_5.CName = "第5點轉速"
            EditConfig_6.CName = "第6點轉速"
            EditConfig_7.CName = "第1點壓力"
            EditConfig_8.CName = "第2點壓力"
            EditConfig_9.CName = "第3點壓力"
            EditConfig_10.CName = "第4點壓力"
            EditConfig_11.CName = "第5點壓力"
            EditConfig_12.CName = "第6點壓力"
        Else
            GroupBox1.Text = "Speed/Pressure Curve"
            EditConfig_1.CName = "Point 1 Speed"
            EditConfig_2.CName = "Point 2 Speed"
            EditConfig_3.CName = "Point 3 Speed"
            EditConfig_4.CName = "Point 4 Speed"
            EditConfig_5.CName = "Point 5 Speed"
            EditConfig_6.CName = "Point 6 Speed"
            EditConfig_7.CName = "Point 1 Pressure"
            EditConfig_8.CName = "Point 2 Pressure"
            EditConfig_9.CName = "Point 3 Pressure"
            EditConfig_10.CName = "Point 4 Pressure"
            EditConfig_11.CName = "Point 5 Pressure"
            EditConfig_12.CName = "Point 6 Pressure"
        End If
    End Sub
End Class
