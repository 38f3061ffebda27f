' Edits the settings of two screw-oil coolers. Each cooler has an enable flag, an on value, an off
' value and a maximum on time, stored in BigConfig_Sensor.ConfigList entries 380–387. ReadValue
' copies those entries into the controls when the form loads, and again when the form is
' re-enabled while ReadValueFlag is set. WriteValue copies the controls back to the entries on
' close, and when the form is re-enabled while ReadValueFlag is clear. Each checkbox enables its
' cooler's panel, and the on/off editors show their value in °C with °F.
Option Explicit On
Imports NorleNix.Common

Public Class Screw_Oil_Cooler


    Private Sub Frm_Sensor_Temp_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        ' Only the switch to enabled does anything; disabling the form neither reads nor writes.
        If Me.Enabled = True Then
            ' ReadValueFlag is set outside this form and chooses the direction of the copy.
            If ReadValueFlag = True Then '读取下位机数据
                ReadValue()
            Else      '写数据到下位机
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_Temp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing always writes the controls back, so edits are kept without a separate save step.
        WriteValue()
    End Sub

    Private Sub Frm_Sensor_Temp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Labels are set before values so the editors are named when first shown.
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Dim Ex As Exception
        Try

            ' Entries 380–383 belong to cooler 1 and 384–387 to cooler 2. A stored 1 checks the
            ' box; any other value clears it.
            CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(380).IndataValue = 1, True, False)
            EditConfig_3.CValue = Cint16(BigConfig_Sensor.ConfigList(381).IndataValue)
            EditConfig_4.CValue = Cint16(BigConfig_Sensor.ConfigList(382).IndataValue)
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(383).IndataValue

            CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(384).IndataValue = 1, True, False)
            EditConfig_6.CValue = Cint16(BigConfig_Sensor.ConfigList(385).IndataValue)
            EditConfig_7.CValue = Cint16(BigConfig_Sensor.ConfigList(386).IndataValue)
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(387).IndataValue

        Catch Ex
            ' A failure stops the remaining assignments, but the controls already filled keep
            ' their new values.
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub WriteValue()

        Dim Ex As Exception

        Try
            BigConfig_Sensor.ConfigList(380).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_Sensor.ConfigList(381).IndataValue = Cuint16(EditConfig_3.CValue)
            BigConfig_Sensor.ConfigList(382).IndataValue = Cuint16(EditConfig_4.CValue)
            BigConfig_Sensor.ConfigList(383).IndataValue = EditConfig_5.CValue

            BigConfig_Sensor.ConfigList(384).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_Sensor.ConfigList(385).IndataValue = Cuint16(EditConfig_6.CValue)
            BigConfig_Sensor.ConfigList(386).IndataValue = Cuint16(EditConfig_7.CValue)
            BigConfig_Sensor.ConfigList(387).IndataValue = EditConfig_8.CValue

        Catch Ex
            MsgBox(Ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        ' ReadValue setting Checked also raises this handler, so the panel follows the loaded
        ' flag.
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange, EditConfig_4.CValueChange, EditConfig_6.CValueChange, EditConfig_7.CValueChange
        With CType(sender, NorleNix.EditConfig_)
            ' For example, 21 gives 32 + 37.8 = 69.8, which "###" rounds, so the editor shows
            ' "21°C(70°F)".
            .CView = CStr(.CValue) & "°C" & "(" & Format(32 + .CValue * 1.8, "###") & "°F)"
        End With
    End Sub
    Private Sub Linguister()
        ' Any language other than the two Chinese variants falls through to English.
        If Language = _Language.简体中文 Then
            GroupBox1.Text = "螺杆油冷却器控制"
            CheckBox2.Text = "控制1"
            EditConfig_3.CName = "打开"
            EditConfig_4.CName = "关闭"
            EditConfig_5.CName = "最长打开时间"

            CheckBox3.Text = "控制2"
            EditConfig_6.CName = "打开"
            EditConfig_7.CName = "关闭"
            EditConfig_8.CName = "最长打开时间"

        ElseIf Language = _Language.繁体中文 Then
            GroupBox1.Text = "螺杆油冷卻器控制"
            CheckBox2.Text = "控制1"
            EditConfig_3.CName = "打開"
            EditConfig_4.CName = "關閉"
            EditConfig_5.CName = "最長打開時間"

            CheckBox3.Text = "控制2"
            EditConfig_6.CName = "打開"
            EditConfig_7.CName = "關閉"
            EditConfig_8.CName = "最長打開時間"
        Else
            GroupBox1.Text = "ScrewOil Cooler Set"
            CheckBox2.Text = "Cooler 1"
            EditConfig_3.CName = "On"
            EditConfig_4.CName = "Off"
            EditConfig_5.CName = "Max On Time"

            CheckBox3.Text = "Cooler 2"
            EditConfig_6.CName = "On"
            EditConfig_7.CName = "Off"
            EditConfig_8.CName = "Max On Time"
        End If
    End Sub

End Class
