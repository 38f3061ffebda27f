Imports NorleNix.Common
Public Class Frm_Sensor_5_8

    ''' <summary>First ConfigList index of the block this page edits.</summary>
    Dim Base As Integer

    Private Function GetSensorString() As String
        Select Case Base \ 50
            Case 0 : Return Config_string.传感器1字符串
            Case 1 : Return Config_string.传感器2字符串
            Case 2 : Return Config_string.传感器3字符串
            Case 3 : Return Config_string.传感器4字符串
            Case Else : Return Config_string.传感器5字符串
        End Select
    End Function
    Private Sub SetSensorString(ByVal s As String)
        Select Case Base \ 50
            Case 0 : Config_string.传感器1字符串 = s
            Case 1 : Config_string.传感器2字符串 = s
            Case 2 : Config_string.传感器3字符串 = s
            Case 3 : Config_string.传感器4字符串 = s
            Case Else : Config_string.传感器5字符串 = s
        End Select
    End Sub
    ''' <summary>The custom curve table (+20..34) is edited in Frm_curve.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        WriteValue()
        Dim fm As New Frm_curve
        Curve_Caption = Me.Text
        Curve_Type = BigConfig_Sensor.ConfigList(Base).IndataValue
        fm.Tag = Base \ 50
        fm.ShowDialog()
        fm.Dispose()
    End Sub

    ''' <summary>
    ''' On re-enabling, ReadValueFlag decides the direction: reload from the shared table, or push
    ''' the current control values into it.
    ''' </summary>
    Private Sub Frm_Sensor_5_8_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Sensor_5_8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Sensor_5_8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Base = 50 * Val(Me.Tag)
        Call AddComboItem(ComboBox1, SensorType_C, SensorType_TW, SensorType_E)
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            If BigConfig_Sensor.ConfigList(Base + 0).IndataValue < ComboBox1.Items.Count Then ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(Base + 0).IndataValue
            EditConfig_1.CValue = BigConfig_Sensor.ConfigList(Base + 1).IndataValue
            EditConfig_2.CValue = BigConfig_Sensor.ConfigList(Base + 2).IndataValue
            EditConfig_3.CValue = BigConfig_Sensor.ConfigList(Base + 4).IndataValue
            EditConfig_4.CValue = BigConfig_Sensor.ConfigList(Base + 5).IndataValue
            EditConfig_5.CValue = BigConfig_Sensor.ConfigList(Base + 6).IndataValue
            EditConfig_6.CValue = BigConfig_Sensor.ConfigList(Base + 7).IndataValue
            EditConfig_7.CValue = BigConfig_Sensor.ConfigList(Base + 8).IndataValue
            EditConfig_8.CValue = BigConfig_Sensor.ConfigList(Base + 9).IndataValue
            EditConfig_9.CValue = BigConfig_Sensor.ConfigList(Base + 10).IndataValue
            EditConfig_10.CValue = BigConfig_Sensor.ConfigList(Base + 11).IndataValue
            EditConfig_11.CValue = BigConfig_Sensor.ConfigList(Base + 12).IndataValue
            EditConfig_12.CValue = BigConfig_Sensor.ConfigList(Base + 13).IndataValue
            EditConfig_13.CValue = BigConfig_Sensor.ConfigList(Base + 14).IndataValue
            EditConfig_14.CValue = BigConfig_Sensor.ConfigList(Base + 15).IndataValue
            EditConfig_15.CValue = BigConfig_Sensor.ConfigList(Base + 16).IndataValue
            EditConfig_16.CValue = BigConfig_Sensor.ConfigList(Base + 17).IndataValue
            EditConfig_17.CValue = BigConfig_Sensor.ConfigList(Base + 18).IndataValue
            EditConfig_18.CValue = BigConfig_Sensor.ConfigList(Base + 19).IndataValue
            TextBox1.Text = GetSensorString()
        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub WriteValue()
        If ComboBox1.SelectedIndex >= 0 Then BigConfig_Sensor.ConfigList(Base + 0).IndataValue = ComboBox1.SelectedIndex
        BigConfig_Sensor.ConfigList(Base + 1).IndataValue = EditConfig_1.CValue
        BigConfig_Sensor.ConfigList(Base + 2).IndataValue = EditConfig_2.CValue
        BigConfig_Sensor.ConfigList(Base + 4).IndataValue = EditConfig_3.CValue
        BigConfig_Sensor.ConfigList(Base + 5).IndataValue = EditConfig_4.CValue
        BigConfig_Sensor.ConfigList(Base + 6).IndataValue = EditConfig_5.CValue
        BigConfig_Sensor.ConfigList(Base + 7).IndataValue = EditConfig_6.CValue
        BigConfig_Sensor.ConfigList(Base + 8).IndataValue = EditConfig_7.CValue
        BigConfig_Sensor.ConfigList(Base + 9).IndataValue = EditConfig_8.CValue
        BigConfig_Sensor.ConfigList(Base + 10).IndataValue = EditConfig_9.CValue
        BigConfig_Sensor.ConfigList(Base + 11).IndataValue = EditConfig_10.CValue
        BigConfig_Sensor.ConfigList(Base + 12).IndataValue = EditConfig_11.CValue
        BigConfig_Sensor.ConfigList(Base + 13).IndataValue = EditConfig_12.CValue
        BigConfig_Sensor.ConfigList(Base + 14).IndataValue = EditConfig_13.CValue
        BigConfig_Sensor.ConfigList(Base + 15).IndataValue = EditConfig_14.CValue
        BigConfig_Sensor.ConfigList(Base + 16).IndataValue = EditConfig_15.CValue
        BigConfig_Sensor.ConfigList(Base + 17).IndataValue = EditConfig_16.CValue
        BigConfig_Sensor.ConfigList(Base + 18).IndataValue = EditConfig_17.CValue
        BigConfig_Sensor.ConfigList(Base + 19).IndataValue = EditConfig_18.CValue
        SetSensorString(TextBox1.Text)
    End Sub
    Private Sub Linguister()
        If Language = NorleNix.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "灵活传感器设置"
            Me.Label1.Text = "传感器类型"
            Me.EditConfig_1.CName = "曲线类型"
            Me.EditConfig_2.CName = "端子"
            Me.EditConfig_3.CName = "显示单位"
            Me.EditConfig_4.CName = "传感器类型(欧姆)"
            Me.EditConfig_5.CName = "报警设置1"
            Me.EditConfig_6.CName = "报警设置2"
            Me.EditConfig_7.CName = "报警设置3"
            Me.EditConfig_8.CName = "报警设置4"
            Me.EditConfig_9.CName = "报警设置5"
            Me.EditConfig_10.CName = "报警设置6"
            Me.EditConfig_11.CName = "报警设置7"
            Me.EditConfig_12.CName = "报警设置8"
            Me.EditConfig_13.CName = "报警设置9"
            Me.EditConfig_14.CName = "报警设置10"
            Me.EditConfig_15.CName = "报警设置11"
            Me.EditConfig_16.CName = "报警设置12"
            Me.EditConfig_17.CName = "报警设置13"
            Me.EditConfig_18.CName = "报警设置14"
            Me.Label2.Text = "传感器名称"
            Me.Button1.Text = "自定义曲线"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "靈活傳感器設置"
            Me.Label1.Text = "傳感器類型"
            Me.EditConfig_1.CName = "曲線類型"
            Me.EditConfig_2.CName = "端子"
            Me.EditConfig_3.CName = "顯示單位"
            Me.EditConfig_4.CName = "傳感器類型(歐姆)"
            Me.EditConfig_5.CName = "報警設置1"
            Me.EditConfig_6.CName = "報警設置2"
            Me.EditConfig_7.CName = "報警設置3"
            Me.EditConfig_8.CName = "報警設置4"
            Me.EditConfig_9.CName = "報警設置5"
            Me.EditConfig_10.CName = "報警設置6"
            Me.EditConfig_11.CName = "報警設置7"
            Me.EditConfig_12.CName = "報警設置8"
            Me.EditConfig_13.CName = "報警設置9"
            Me.EditConfig_14.CName = "報警設置10"
            Me.EditConfig_15.CName = "報警設置11"
            Me.EditConfig_16.CName = "報警設置12"
            Me.EditConfig_17.CName = "報警設置13"
            Me.EditConfig_18.CName = "報警設置14"
            Me.Label2.Text = "傳感器名稱"
            Me.Button1.Text = "自定義曲線"
        Else
            Me.GroupBox1.Text = "Flexible Sensor"
            Me.Label1.Text = "Sensor Type"
            Me.EditConfig_1.CName = "Curve Type"
            Me.EditConfig_2.CName = "Terminal"
            Me.EditConfig_3.CName = "Display Unit"
            Me.EditConfig_4.CName = "Resistive Type"
            Me.EditConfig_5.CName = "Alarm Setting 1"
            Me.EditConfig_6.CName = "Alarm Setting 2"
            Me.EditConfig_7.CName = "Alarm Setting 3"
            Me.EditConfig_8.CName = "Alarm Setting 4"
            Me.EditConfig_9.CName = "Alarm Setting 5"
            Me.EditConfig_10.CName = "Alarm Setting 6"
            Me.EditConfig_11.CName = "Alarm Setting 7"
            Me.EditConfig_12.CName = "Alarm Setting 8"
            Me.EditConfig_13.CName = "Alarm Setting 9"
            Me.EditConfig_14.CName = "Alarm Setting 10"
            Me.EditConfig_15.CName = "Alarm Setting 11"
            Me.EditConfig_16.CName = "Alarm Setting 12"
            Me.EditConfig_17.CName = "Alarm Setting 13"
            Me.EditConfig_18.CName = "Alarm Setting 14"
            Me.Label2.Text = "Sensor Name"
            Me.Button1.Text = "Custom Curve"
        End If
    End Sub
End Class
