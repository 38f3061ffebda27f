Imports NorleNix.Common
Public Class Frm_AirPress

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_AirPress_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_AirPress_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_AirPress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            CheckBox1.Checked = IIf(BigConfig_Compressor.ConfigList(0).IndataValue = 1, True, False)
            EditConfig_1.CValue = BigConfig_Compressor.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_Compressor.ConfigList(2).IndataValue
            EditConfig_3.CValue = BigConfig_Compressor.ConfigList(3).IndataValue
            EditConfig_4.CValue = BigConfig_Compressor.ConfigList(4).IndataValue
            EditConfig_5.CValue = BigConfig_Compressor.ConfigList(5).IndataValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        BigConfig_Compressor.ConfigList(0).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        BigConfig_Compressor.ConfigList(1).IndataValue = EditConfig_1.CValue
        BigConfig_Compressor.ConfigList(2).IndataValue = EditConfig_2.CValue
        BigConfig_Compressor.ConfigList(3).IndataValue = EditConfig_3.CValue
        BigConfig_Compressor.ConfigList(4).IndataValue = EditConfig_4.CValue
        BigConfig_Compressor.ConfigList(5).IndataValue = EditConfig_5.CValue
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "空压机"
            Me.CheckBox1.Text = "空压机控制使能"
            Me.EditConfig_1.CName = "卸载压力"
            Me.EditConfig_2.CName = "加载压力"
            Me.EditConfig_3.CName = "加载延时"
            Me.EditConfig_4.CName = "卸载延时"
            Me.EditConfig_5.CName = "额定压力"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "空壓機"
            Me.CheckBox1.Text = "空壓機控制使能"
            Me.EditConfig_1.CName = "卸載壓力"
            Me.EditConfig_2.CName = "加載壓力"
            Me.EditConfig_3.CName = "加載延時"
            Me.EditConfig_4.CName = "卸載延時"
            Me.EditConfig_5.CName = "額定壓力"
        Else
            Me.GroupBox1.Text = "Air Compressor"
            Me.CheckBox1.Text = "Air Compressor Control"
            Me.EditConfig_1.CName = "Unload Pressure"
            Me.EditConfig_2.CName = "Load Pressure"
            Me.EditConfig_3.CName = "Load Delay"
            Me.EditConfig_4.CName = "Unload Delay"
            Me.EditConfig_5.CName = "Rated Pressure"
        End If
    End Sub
End Class
