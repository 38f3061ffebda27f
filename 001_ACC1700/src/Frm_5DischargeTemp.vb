''' <summary>
''' Shows and edits one block of sensor settings held in BigConfig_Sensor.ConfigList: a
''' signal-source choice and two controls, each with an enable flag, on and off temperatures and a
''' maximum on time. Load fills the source list, sets the captions for the current language, and
''' then copies the stored entries into the controls. Whenever the form becomes enabled again, it
''' either reloads from the list or writes the controls back, depending on ReadValueFlag. Closing
''' always writes back. Each checkbox enables its own panel, and the four temperature editors show
''' their value in both Celsius and Fahrenheit.
''' </summary>
Public Class Frm_5DischargeTemp

#Region "Frm_Sensor_Oil"
    ''' <summary>
    ''' Only the change to enabled does anything. Becoming disabled leaves both the controls and the
    ''' list unchanged.
    ''' </summary>
    Private Sub Frm_Sensor_Oil_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag = True Then
                ReadValue()                         '激活则读新值(读入模块的数值)
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' 关闭后，写入模块数值
    ''' </summary>
    Private Sub Frm_Sensor_Oil_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' 初始化，添加可选的项目
    ''' </summary>
    Private Sub Frm_Sensor_Oil_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The items must be added before ReadValue runs, because ReadValue applies index 343 only
        ' when it is below the item count. With an empty list, the stored source would always be
        ' skipped.
        AddComboItem(Me.ComboBox3, SensorSetN_C, SensorSetN_TW, SensorSetN_E)
        Call Linguister()
        ReadValue()                  '读模块数据到控件
    End Sub
    ''' <summary>
    ''' 读模块数据到控件
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' A stored value that is not a valid item index is not applied, and the later fields
            ' are still read.
            If BigConfig_Sensor.ConfigList(343).IndataValue < Me.ComboBox3.Items.Count Then Me.ComboBox3.SelectedIndex = CInt(BigConfig_Sensor.ConfigList(343).IndataValue)
            ' Only a stored 1 checks the box; any other number leaves it unchecked. This matches
            ' the 1/0 that WriteValue stores.
            Me.CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(345).IndataValue = 1, True, False)
            Me.EditConfig_3.CValue = Cint16(BigConfig_Sensor.ConfigList(346).IndataValue)
            Me.EditConfig_4.CValue = Cint16(BigConfig_Sensor.ConfigList(347).IndataValue)
            ' The max-on-time entries at 348 and 352 are assigned directly, unlike the temperature
            ' entries around them, which go through Cint16.
            Me.EditConfig_5.CValue = BigConfig_Sensor.ConfigList(348).IndataValue
            Me.CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(349).IndataValue = 1, True, False)
            Me.EditConfig_6.CValue = Cint16(BigConfig_Sensor.ConfigList(350).IndataValue)
            Me.EditConfig_7.CValue = Cint16(BigConfig_Sensor.ConfigList(351).IndataValue)
            Me.EditConfig_8.CValue = BigConfig_Sensor.ConfigList(352).IndataValue
        Catch ex As Exception
            ' An exception ends the read at the failing entry, so the controls after it keep their
            ' earlier values. The message names this form so the failing page can be identified.
            MsgBox(ex.Message + vbCr + "Error:" + Me.Name + ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' 将控件值写入模块
    ''' </summary>
    Private Sub WriteValue()
        ' Indexes 343 (while an item is selected) and 345 to 352 are written. Index 344 is not
        ' touched by this page.
        If Me.ComboBox3.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(343).IndataValue = Me.ComboBox3.SelectedIndex       '信号来源
        ' A checked box is stored as 1 and an unchecked box as 0, so a round trip through
        ' ReadValue restores the same state.
        BigConfig_Sensor.ConfigList(345).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
        BigConfig_Sensor.ConfigList(346).IndataValue = Cuint16(Me.EditConfig_3.CValue)
        BigConfig_Sensor.ConfigList(347).IndataValue = Cuint16(Me.EditConfig_4.CValue)
        BigConfig_Sensor.ConfigList(348).IndataValue = Me.EditConfig_5.CValue
        BigConfig_Sensor.ConfigList(349).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)
        BigConfig_Sensor.ConfigList(350).IndataValue = Cuint16(Me.EditConfig_6.CValue)
        BigConfig_Sensor.ConfigList(351).IndataValue = Cuint16(Me.EditConfig_7.CValue)
        BigConfig_Sensor.ConfigList(352).IndataValue = Me.EditConfig_8.CValue
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' ReadValue raises this event too whenever setting Checked changes the box, so the panel
        ' follows the loaded value and not just user clicks.
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub

    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange, EditConfig_4.CValueChange, EditConfig_6.CValueChange, EditConfig_7.CValueChange
        Dim EditC As NorleNix.EditConfig_ = sender
        ' The label shows the whole value followed by the Fahrenheit value, which Format with
        ' "###" rounds to a whole number. For example, CValue 85 gives 32 + 153 = 185, which
        ' displays as "85°C(185°F)".
        EditC.CView = EditC.CValue & "°C(" & Format(32 + EditC.CValue * 1.8, "###") & "°F)"
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese options falls through to the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "排气温度传感器设置"
            Me.Label3.Text = "信号来源"
            Me.GroupBox2.Text = "螺杆油冷却器控制"
            Me.Text = "螺杆油冷却器控制"

            Me.CheckBox2.Text = "控制1"
            Me.EditConfig_3.CName = "打开"
            Me.EditConfig_4.CName = "关闭"
            Me.EditConfig_5.CName = "最长打开时间"

            Me.CheckBox3.Text = "控制2"
            Me.EditConfig_6.CName = "打开"
            Me.EditConfig_7.CName = "关闭"
            Me.EditConfig_8.CName = "最长打开时间"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "排氣溫度傳感器設置"
            Me.Label3.Text = "信號來源"
            Me.GroupBox2.Text = "螺杆油冷卻器控制"

            Me.CheckBox2.Text = "控制1"
            Me.EditConfig_3.CName = "打開"
            Me.EditConfig_4.CName = "關閉"
            Me.EditConfig_5.CName = "最長打開時間"

            Me.CheckBox3.Text = "控制2"
            Me.EditConfig_6.CName = "打開"
            Me.EditConfig_7.CName = "關閉"
            Me.EditConfig_8.CName = "最長打開時間"
        Else
            Me.GroupBox1.Text = "DischargeTemp Sensor "
            Me.Label3.Text = "Signal Source"
            Me.GroupBox2.Text = "ScrewOil Cooler Set"

            Me.CheckBox2.Text = "Control 1"
            Me.EditConfig_3.CName = "On"
            Me.EditConfig_4.CName = "Off"
            Me.EditConfig_5.CName = "Max On Time"

            Me.CheckBox3.Text = "Control 2"
            Me.EditConfig_6.CName = "On"
            Me.EditConfig_7.CName = "Off"
            Me.EditConfig_8.CName = "Max On Time"

        End If
    End Sub
#End Region

End Class
