' Binds a settings form to eight entries of BigConfig_Sensor.ConfigList, indexes 345 to 352, split
' into two identical groups of an enable flag, an on temperature, an off temperature and a max on
' time. Loading sets the labels for the current language, then copies the stored values into the
' controls. Closing the form copies the controls back into the list. Each checkbox enables its own
' panel, and the four temperature editors show Celsius with a Fahrenheit figure.
Imports NorleNix.Common

Public Class Screw_Oil_Cooler
    Private Sub Frm_Sensor_Temp_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            ' When the form is re-enabled, ReadValueFlag sets the direction: True refreshes the
            ' controls from the list, False stores the control values into it.
            If ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    Private Sub Frm_Sensor_Temp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Sensor_Temp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box. Setting Checked raises CheckBox2_CheckedChanged, so
            ' Panel3's enabled state follows the loaded value.
            CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(345).IndataValue = 1, True, False)
            EditConfig_3.CValue = Cint16(BigConfig_Sensor.ConfigList(346).IndataValue)
            EditConfig_4.CValue = Cint16(BigConfig_Sensor.ConfigList(347).IndataValue)
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(348).IndataValue
            CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(349).IndataValue = 1, True, False)
            EditConfig_6.CValue = Cint16(BigConfig_Sensor.ConfigList(350).IndataValue)
            EditConfig_7.CValue = Cint16(BigConfig_Sensor.ConfigList(351).IndataValue)
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(352).IndataValue
        Catch ex As Exception
            ' Failures are shown in a message box naming the form and method, not rethrown.
            ' Controls set before the failing line keep their new values.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' The indexes pair with the same controls as in ReadValue, so a value written here
            ' reads back into the same control.
            BigConfig_Sensor.ConfigList(345).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            ' CShort throws OverflowException for values outside -32768 to 32767. The Catch below
            ' reports it, and later entries stay unwritten.
            BigConfig_Sensor.ConfigList(346).IndataValue = Cuint16(CShort(EditConfig_3.CValue))
            BigConfig_Sensor.ConfigList(347).IndataValue = Cuint16(CShort(EditConfig_4.CValue))
            BigConfig_Sensor.ConfigList(348).IndataValue = EditConfig_5.CValue
            BigConfig_Sensor.ConfigList(349).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(350).IndataValue = Cuint16(CShort(EditConfig_6.CValue))
            BigConfig_Sensor.ConfigList(351).IndataValue = Cuint16(CShort(EditConfig_7.CValue))
            BigConfig_Sensor.ConfigList(352).IndataValue = EditConfig_8.CValue
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".WriteValue", MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange,
                                                        EditConfig_3.CValueChange, EditConfig_4.CValueChange, EditConfig_7.CValueChange
        Dim EditConfig As NorleNix.EditConfig_
        EditConfig = sender
        ' Treats sender as an EditConfig_. The Fahrenheit figure is 32 + C × 1.8, rounded with no
        ' decimals. For example, 26 gives 78.8 and shows "26°C(79°F)".
        EditConfig.CView = CStr(EditConfig.CValue) & "°C" & "(" & Format((32 + EditConfig.CValue * 1.8), "###") & "°F)"
    End Sub
    Private Sub Linguister()
        ' Any language other than the two Chinese variants gets the English labels.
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
