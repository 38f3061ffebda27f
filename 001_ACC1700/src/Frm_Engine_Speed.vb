Imports NorleNix.Common
Public Class Frm_Engine_Speed

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Engine_Speed_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Engine_Speed_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Engine_Speed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = BigConfig_Engine.ConfigList(8).IndataValue
            EditConfig_2.CValue = BigConfig_Engine.ConfigList(14).IndataValue
            EditConfig_3.CValue = BigConfig_Engine.ConfigList(15).IndataValue
            EditConfig_4.CValue = BigConfig_Engine.ConfigList(16).IndataValue
            EditConfig_5.CValue = BigConfig_Engine.ConfigList(69).IndataValue
            EditConfig_6.CValue = BigConfig_Engine.ConfigList(70).IndataValue
            EditConfig_7.CValue = BigConfig_Engine.ConfigList(71).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        BigConfig_Engine.ConfigList(8).IndataValue = EditConfig_1.CValue
        BigConfig_Engine.ConfigList(14).IndataValue = EditConfig_2.CValue
        BigConfig_Engine.ConfigList(15).IndataValue = EditConfig_3.CValue
        BigConfig_Engine.ConfigList(16).IndataValue = EditConfig_4.CValue
        BigConfig_Engine.ConfigList(69).IndataValue = EditConfig_5.CValue
        BigConfig_Engine.ConfigList(70).IndataValue = EditConfig_6.CValue
        BigConfig_Engine.ConfigList(71).IndataValue = EditConfig_7.CValue
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "发动机转速"
            Me.EditConfig_1.CName = "过速停机"
            Me.EditConfig_2.CName = "过速警告"
            Me.EditConfig_3.CName = "过速警告返回"
            Me.EditConfig_4.CName = "过速延时"
            Me.EditConfig_5.CName = "欠速警告返回"
            Me.EditConfig_6.CName = "欠速警告"
            Me.EditConfig_7.CName = "欠速延时"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "發動機轉速"
            Me.EditConfig_1.CName = "過速停機"
            Me.EditConfig_2.CName = "過速警告"
            Me.EditConfig_3.CName = "過速警告返回"
            Me.EditConfig_4.CName = "過速延時"
            Me.EditConfig_5.CName = "欠速警告返回"
            Me.EditConfig_6.CName = "欠速警告"
            Me.EditConfig_7.CName = "欠速延時"
        Else
            Me.GroupBox1.Text = "Engine Speed"
            Me.EditConfig_1.CName = "Over Speed Shutdown"
            Me.EditConfig_2.CName = "Over Speed Warning"
            Me.EditConfig_3.CName = "Over Speed Warning Return"
            Me.EditConfig_4.CName = "Over Speed Delay"
            Me.EditConfig_5.CName = "Under Speed Return"
            Me.EditConfig_6.CName = "Under Speed Warning"
            Me.EditConfig_7.CName = "Under Speed Delay"
        End If
    End Sub
End Class
