' Turns controller configuration and live readings into the text and images of the generator
' status form, and turns clicks on its remote-control buttons and picture icons into command codes
' written to ComCmd.RemoteControl. The Load handler runs Linguister first and then copies the
' designer caption texts into the InputStr, OutputStr, WHStr, ConfigSensorStr and AlarmLbl arrays.
' InitView later writes those arrays back onto the captions, so it depends on Load having filled
' them. Text is picked from simplified Chinese, traditional Chinese or English tables by the
' shared Language setting, and any other language falls to English. Sensor readings of &H7FFF and
' &H7FFE are shown as "++++" and "####" markers instead of numbers.
Imports NorleNix.Common
Imports System.Drawing
Imports System.Drawing.Imaging
Imports NorleNix.CommunicationClass
Imports ThoughtWorks.QRCode.Codec
Imports System.Windows.Forms

Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds an input caption from the language table entry chosen by this input's configured
    ''' value. The entry's first three characters are dropped and the ID plus two spaces is put in
    ''' front. For example, ID 3 with entry "01 Remote" gives "3  Remote". Entries must be at least
    ''' three characters long, or the Mid length goes negative and throws.
    ''' </summary>
    Private Function GetInputString(ByVal Index As Mod_Enum_ACC7201_MITARO.Config_Input, ByVal MonitorStr As String, ByVal ID As Byte) As String

        Dim ConfigStr As String
        If Language = _Language.简体中文 Then
            ConfigStr = Input_C(BigConfig_Input.ConfigList(Index).ModValue)
        ElseIf Language = _Language.繁体中文 Then
            ConfigStr = Input_TW(BigConfig_Input.ConfigList(Index).ModValue)
        Else
            ConfigStr = Input_E(BigConfig_Input.ConfigList(Index).ModValue)
        End If
        ConfigStr = ID & "  " & Mid(ConfigStr, 4, ConfigStr.Length - 3)

        ' A configured value of 0 lets a non-blank MonitorStr replace the table text, still
        ' prefixed by the ID. Any other value, or a blank MonitorStr, returns the table text. IIf
        ' evaluates both branches, which is harmless here because neither has side effects.
        If BigConfig_Input.ConfigList(0 + Index).ModValue = 0 Then
            Return IIf(Trim(MonitorStr) = "", ConfigStr, ID & "  " & MonitorStr)
        Else
            Return ConfigStr
        End If

    End Function

    ''' <summary>
    ''' Same lookup as GetOutputString's input counterpart, but the ID is joined straight onto the
    ''' text with no spaces. For example, ID 2 with "01 Fuel" gives "2Fuel".
    ''' </summary>
    Private Function GetOutputString(ByVal Index As Mod_Enum_ACC7201_MITARO.Config_Output, ByVal ID As Byte) As String
        Dim ConfigStr As String
        If Language = _Language.简体中文 Then
            ConfigStr = Output_C(BigConfig_Output.ConfigList(Index).ModValue)
        ElseIf Language = _Language.繁体中文 Then
            ConfigStr = Output_TW(BigConfig_Output.ConfigList(Index).ModValue)
        Else
            ConfigStr = Output_E(BigConfig_Output.ConfigList(Index).ModValue)
        End If
        ConfigStr = ID & Mid(ConfigStr, 4, ConfigStr.Length - 3)
        Return ConfigStr
    End Function

    Private Sub RemoteOutput(ByVal Index As Mod_Enum_ACC7201_MITARO.Config_Output, ByVal btn1 As Button, ByVal btn2 As Button)
        ' The pair of manual buttons for an output shows only when that output's configured
        ' function value is 24. Any other value hides both buttons.
        If BigConfig_Output.ConfigList(Index).ModValue = 24 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub


    Private Sub ReadConfigSensor(ByVal SensorType As Mod_Enum_ACC7201_MITARO.Config_Sensor, ByVal CurveType As Mod_Enum_ACC7201_MITARO.Config_Sensor, ByVal CurveUnit As Mod_Enum_ACC7201_MITARO.Config_Sensor, ByVal SensorValue As Mod_Enum_ACC7201_MITARO.JianKong, ByVal LblC As Label, ByVal LblV As Label, Optional ByVal FuelFlag As Boolean = False)
        ' If either the sensor type or its curve is configured as 0, both labels are greyed and
        ' the value shows dashes. The method returns early, so FlexibleFlowUnit and the reading
        ' are left untouched. Or evaluates both sides, so both list entries must exist.
        If BigConfig_Sensor.ConfigList(SensorType).ModValue = 0 Or BigConfig_Sensor.ConfigList(CurveType).ModValue = 0 Then
            LblC.Enabled = False
            LblV.Enabled = False
            LblV.Text = "- - -"
            Return
        Else
            ' Only sensor type 4 sets the shared FlexibleFlowUnit: curve unit 0 gives m³/h and 1
            ' gives L/s. Any other unit keeps whatever value was set before.
            If BigConfig_Sensor.ConfigList(SensorType).ModValue = 4 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 0 Then
                FlexibleFlowUnit = "m³/h"
            ElseIf BigConfig_Sensor.ConfigList(SensorType).ModValue = 4 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 1 Then
                FlexibleFlowUnit = "L/s"
            End If
            LblC.Enabled = True
            LblV.Enabled = True
        End If

        ' Formats the raw reading by sensor type. A type outside 1 to 4 leaves the label enabled
        ' with its previous text.
        Select Case BigConfig_Sensor.ConfigList(SensorType).ModValue
            Case 1
                If RealTimeData(SensorValue) = &H7FFF Then
                    LblV.Text = "++++°C,++++°F"
                ElseIf RealTimeData(SensorValue) = &H7FFE Then
                    LblV.Text = "####°C,####°F"
                Else
                    ' The Fahrenheit figure is 32 + C × 1.8, rounded to a whole number. For
                    ' example, 25 gives "25°C,77°F".
                    LblV.Text = Cint16(RealTimeData(SensorValue)) & "°C," & Format(32 + Cint16(RealTimeData(SensorValue)) * 1.8, "0") & "°F"
                End If

            Case 2
                ' Curve unit 3 treats the raw value as tenths of a MPa, which is also bar. For
                ' example, 25 gives "2.5MPa(25.0bar)362.5psi".
                If BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 3 Then
                    If RealTimeData(SensorValue) = &H7FFF Then
                        LblV.Text = "++++MPa,++++bar,++++psi"
                    ElseIf RealTimeData(SensorValue) = &H7FFE Then
                        LblV.Text = "####MPa,####bar,####psi"
                    Else
                        LblV.Text = Format(RealTimeData(SensorValue) / 10, "0.0") & "MPa(" & Format(RealTimeData(SensorValue), "0.0") & "bar)" & Format(RealTimeData(SensorValue) * 14.5, "0.0") & "psi"
                    End If
                Else
                    If RealTimeData(SensorValue) = &H7FFF Then
                        LblV.Text = "++++kPa,++++bar,++++psi"
                    ElseIf RealTimeData(SensorValue) = &H7FFE Then
                        LblV.Text = "####kPa,####bar,####psi"
                    Else
                        ' Other units treat the raw value as kPa. For example, 300 gives
                        ' "300kPa,3.00bar,43.50psi".
                        LblV.Text = RealTimeData(SensorValue) & "kPa," & Format(RealTimeData(SensorValue) / 100, "0.00") & "bar," & Format(RealTimeData(SensorValue) * 0.145, "0.00") & "psi"
                    End If
                End If

            Case 3
                If RealTimeData(SensorValue) = &H7FFF Then
                    ' Litres are added only when config entry 454 is 1, the curve unit is 1 and
                    ' the caller passed FuelFlag. Otherwise only the percentage is shown.
                    If BigConfig_Sensor.ConfigList(454).ModValue = 1 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 1 And FuelFlag = True Then
                        LblV.Text = "++++%,++++L"
                    Else
                        LblV.Text = "++++%"
                    End If
                ElseIf RealTimeData(SensorValue) = &H7FFE Then
                    If BigConfig_Sensor.ConfigList(454).ModValue = 1 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 1 And FuelFlag = True Then
                        LblV.Text = "####%,####L"
                    Else
                        LblV.Text = "####%"
                    End If
                Else
                    If BigConfig_Sensor.ConfigList(454).ModValue = 1 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 1 And FuelFlag = True Then
                        ' Litres are the percentage of Capacity, rounded to whole litres. For
                        ' example, 50 with Capacity 200 gives "50%,100L".
                        LblV.Text = RealTimeData(SensorValue) & "%," & Format(RealTimeData(SensorValue) * Capacity / 100, "0") & "L"
                    Else
                        LblV.Text = RealTimeData(SensorValue) & "%"
                    End If
                End If
            Case 4
                If RealTimeData(SensorValue) = &H7FFF Then
                    LblV.Text = "++++mm/s"
                ElseIf RealTimeData(SensorValue) = &H7FFE Then
                    LblV.Text = "####mm/s"
                Else
                    LblV.Text = RealTimeData(SensorValue) & "mm/s"
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Resets every reading to placeholders and puts back the captions cached by the Load handler,
    ''' so it must run after Load. Each loop casts every child of its group box to Label, so those
    ''' groups must hold only labels or an InvalidCastException is thrown.
    ''' </summary>
    Private Sub InitView()
        Dim LblV As Label
        For Each LblV In Me.GroupBox1.Controls
            If LblV.Name.StartsWith("LblV") Then
                LblV.Text = "- - -"
            End If
        Next
        ' These value labels sit outside the scanned group boxes, so they are reset one by one.
        LblV_20.Text = "- - -"
        LblV_21.Text = "- - -"
        LblV_61.Text = "- - -"
        LblV_62.Text = "- - -"
        LblV_63.Text = "- - -"

        LblV_22.Text = "- - -"
        LblV_23.Text = "- - -"
        LblV_23_1.Text = "- - -"
        LblV_24.Text = "- - -"
        LblV_25.Text = "- - -"
        LblV_26.Text = "- - -"
        LblV_27.Text = "- - -"
        LblV_28.Text = "- - -"
        Label2.Text = "- - -"
        For Each LblV In Me.GroupBox3.Controls
            If LblV.Name.StartsWith("LblV") Then
                LblV.Text = "- - -"
            End If
        Next
        For Each LblV In Me.GroupBox5.Controls
            If LblV.Name.StartsWith("LblV") Then
                LblV.Text = "- - -"
            End If
        Next
        For Each LblV In Me.GroupBox11.Controls
            If LblV.Name.StartsWith("LblV") Then
                LblV.Text = "- - -"
            End If
        Next
        For Each LblV In Me.GroupBox12.Controls
            If LblV.Name.StartsWith("LblV") Then
                LblV.Text = "- - -"
            End If
        Next
        LblV_101.Text = "XX-XX-XX"
        LblV_102.Text = "XX:XX:XX"
        ' Every control in Panel_Input is cast to PictureBox and set to the open-switch image.
        ' Panel_Output's pictures go back to the green light.
        For Each pic As PictureBox In Me.Panel_Input.Controls
            pic.Image = My.Resources.开关_断
        Next
        Me.Pic_Stop.Image = My.Resources.急停_断
        For Each pic As PictureBox In Me.Panel_Output.Controls
            pic.Image = My.Resources.Green_Ulight
        Next
        ' Restores the input, output and WH captions from the arrays filled in Frm_GensState_Load.
        LblC_41.Text = InputStr(0)
        LblC_42.Text = InputStr(1)
        LblC_43.Text = InputStr(2)
        LblC_44.Text = InputStr(3)
        LblC_45.Text = InputStr(4)
        LblC_46.Text = InputStr(5)
        LblC_47.Text = InputStr(6)
        LblC_48.Text = InputStr(7)
        LblC_49.Text = InputStr(8)
        LblC_50.Text = InputStr(9)
        LblC_81.Text = OutputStr(0)
        LblC_82.Text = OutputStr(1)
        LblC_83.Text = OutputStr(2)
        LblC_84.Text = OutputStr(3)
        LblC_85.Text = OutputStr(4)
        LblC_86.Text = OutputStr(5)
        LblC_87.Text = OutputStr(6)
        LblC_88.Text = OutputStr(7)
        LblC_89.Text = OutputStr(8)
        LblC_90.Text = OutputStr(9)
        LblC_1201.Text = WHStr(0)
        LblC_1202.Text = WHStr(1)
        LblC_1203.Text = WHStr(2)
        LblC_1204.Text = WHStr(3)
        LblC_1205.Text = WHStr(4)
        LblC_1206.Text = WHStr(5)
        LblC_1207.Text = WHStr(6)
        LblC_1208.Text = WHStr(7)
        LblC_1209.Text = WHStr(8)
        LblC_1210.Text = WHStr(9)

        ' The alarm lists and their titles start hidden.
        Me.ListBox1.Visible = False
        Me.ListBox4.Visible = False
        Me.ListBox5.Visible = False
        Me.Lbl_Alarm1.Visible = False
        Me.Lbl_Alarm4.Visible = False
        Me.Lbl_Alarm5.Visible = False

        Me.PictureBox7.Image = My.Resources.Led_Q_gray
    End Sub

    ''' <summary>
    ''' Sets up overlays and captures caption texts when the form opens. ReadModdataCount is set to
    ''' -1 as Timer1 starts.
    ''' </summary>
    Private Sub Frm_GensState_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CheckBox1.Focus()
        Me.Timer1.Enabled = True
        ReadModdataCount = -1
        ' Linguister runs before the captions are copied into the arrays, so the cached strings
        ' are in the current language.
        Linguister()
        ' pictureBoxs holds only the first eight output pictures, in order.
        pictureBoxs = New PictureBox() {Me.Pic_Output1, Me.Pic_Output2, Me.Pic_Output3, Me.Pic_Output4, Me.Pic_Output5, Me.Pic_Output6, Me.Pic_Output7, Me.Pic_Output8}
        ' Each command icon is moved inside its background picture box. The Location of (3, 2) is
        ' then relative to that parent, so the icon draws on top of it.
        Me.PictureBox1.Controls.Add(Me.PictureBox10)
        Me.PictureBox2.Controls.Add(Me.PictureBox11)
        Me.PictureBox3.Controls.Add(Me.PictureBox12)
        Me.PictureBox4.Controls.Add(Me.PictureBox13)
        Me.PictureBox5.Controls.Add(Me.PictureBox14)
        Me.PictureBox6.Controls.Add(Me.PictureBox8)
        Me.PictureBox10.Location = New Point(3, 2)
        Me.PictureBox11.Location = New Point(3, 2)
        Me.PictureBox12.Location = New Point(3, 2)
        Me.PictureBox13.Location = New Point(3, 2)
        Me.PictureBox14.Location = New Point(3, 2)
        Me.PictureBox8.Location = New Point(3, 2)

        ' Captions are cached here so that InitView can restore them after the runtime code has
        ' rewritten the labels.
        ConfigSensorStr(0) = LblC_22.Text
        ConfigSensorStr(1) = LblC_23.Text
        ConfigSensorStr(2) = LblC_23_1.Text
        ConfigSensorStr(3) = LblC_24.Text
        ConfigSensorStr(4) = LblC_25.Text
        ConfigSensorStr(5) = LblC_26.Text
        ConfigSensorStr(6) = LblC_27.Text
        ConfigSensorStr(7) = LblC_28.Text
        InputStr(0) = LblC_41.Text
        InputStr(1) = LblC_42.Text
        InputStr(2) = LblC_43.Text
        InputStr(3) = LblC_44.Text
        InputStr(4) = LblC_45.Text
        InputStr(5) = LblC_46.Text
        InputStr(6) = LblC_47.Text
        InputStr(7) = LblC_48.Text
        InputStr(8) = LblC_49.Text
        InputStr(9) = LblC_50.Text
        ' Only the first six input captions are widened to 200 pixels.
        LblC_41.Width = 200
        LblC_42.Width = 200
        LblC_43.Width = 200
        LblC_44.Width = 200
        LblC_45.Width = 200
        LblC_46.Width = 200
        OutputStr(0) = LblC_81.Text
        OutputStr(1) = LblC_82.Text
        OutputStr(2) = LblC_83.Text
        OutputStr(3) = LblC_84.Text
        OutputStr(4) = LblC_85.Text
        OutputStr(5) = LblC_86.Text
        OutputStr(6) = LblC_87.Text
        OutputStr(7) = LblC_88.Text
        OutputStr(8) = LblC_89.Text
        OutputStr(9) = LblC_90.Text

        ' Only alarm slots 0, 3 and 4 are filled, from the three alarm labels on this form.
        AlarmLbl(0) = Lbl_Alarm1.Text
        AlarmLbl(3) = Lbl_Alarm4.Text
        AlarmLbl(4) = Lbl_Alarm5.Text
        WHStr(0) = LblC_1201.Text
        WHStr(1) = LblC_1202.Text
        WHStr(2) = LblC_1203.Text
        WHStr(3) = LblC_1204.Text
        WHStr(4) = LblC_1205.Text
        WHStr(5) = LblC_1206.Text
        WHStr(6) = LblC_1207.Text
        WHStr(7) = LblC_1208.Text
        WHStr(8) = LblC_1209.Text
        WHStr(9) = LblC_1210.Text
    End Sub

    ''' <summary>
    ''' Every remote button sets ComCmd.RemoteControl. The buttons come in pairs Btn_n1 and Btn_n2,
    ''' and both buttons of a pair send the code 20 + n. For example, Btn_71 and Btn_72 both send
    ''' 27.
    ''' </summary>
    Private Sub Btn_11_Click(sender As Object, e As EventArgs) Handles Btn_102.Click, Btn_101.Click, Btn_92.Click, Btn_91.Click, Btn_82.Click, Btn_72.Click, Btn_62.Click, Btn_52.Click, Btn_42.Click, Btn_32.Click, Btn_22.Click, Btn_12.Click, Btn_81.Click, Btn_71.Click, Btn_61.Click, Btn_51.Click, Btn_41.Click, Btn_31.Click, Btn_21.Click, Btn_11.Click
        Try
            Dim Btn As Button = CType(sender, Button)
            RemoteContorlFlag = 1 '远程控制标志位,1代表远程按键控制,0代表遥控器控制
            ' WorkNum is forced to 3 unless it already holds 4, which is left as it is.
            If WorkNum <> 4 Then
                WorkNum = 3
            End If

            Select Case Btn.Name

                Case Btn_11.Name
                    ComCmd.RemoteControl = 21
                Case Btn_12.Name
                    ' The second button of each pair clears RemoteContorlFlag, so the two buttons
                    ' differ only in that flag.
                    RemoteContorlFlag = 0
                    ComCmd.RemoteControl = 21

                Case Btn_21.Name
                    ComCmd.RemoteControl = 22
                Case Btn_22.Name
                    RemoteContorlFlag = 0
                    ComCmd.RemoteControl = 22

                Case Btn_31.Name
                    ComCmd.RemoteControl = 23
                Case Btn_32.Name
                    RemoteContorlFlag = 0
                    ComCmd.RemoteControl = 23

                Case Btn_41.Name
                    ComCmd.RemoteControl = 24
                Case Btn_42.Name
                    RemoteContorlFlag = 0
                    ComCmd.RemoteControl = 24

                Case Btn_51.Name
                    ComCmd.RemoteControl = 25
                Case Btn_52.Name
                    RemoteContorlFlag = 0
                    ComCmd.RemoteControl = 25

                Case Btn_61.Name
                    ComCmd.RemoteControl = 26
                Case Btn_62.Name
                    RemoteContorlFlag = 0
                    ComCmd.RemoteControl = 26

                Case Btn_71.Name
                    ComCmd.RemoteControl = 27
                Case Btn_72.Name
                    RemoteContorlFlag = 0
                    ComCmd.RemoteControl = 27

                Case Btn_81.Name
                    ComCmd.RemoteControl = 28
                Case Btn_82.Name
                    RemoteContorlFlag = 0
                    ComCmd.RemoteControl = 28

                Case Btn_91.Name
                    ComCmd.RemoteControl = 29
                Case Btn_92.Name
                    RemoteContorlFlag = 0
                    ComCmd.RemoteControl = 29

                Case Btn_101.Name
                    ComCmd.RemoteControl = 30
                Case Btn_102.Name
                    RemoteContorlFlag = 0
                    ComCmd.RemoteControl = 30
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, ModName)
        End Try
    End Sub

    ''' <summary>
    ''' Maps each overlay icon to a command code, matching the tooltips set on hover: 1 start, 2
    ''' stop, 3 unload, 4 load, 5 alarm reset, 6 maintenance. The match is made by control name.
    ''' </summary>
    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox14.Click, PictureBox8.Click, PictureBox11.Click, PictureBox10.Click, PictureBox13.Click, PictureBox12.Click
        Dim pic As PictureBox = CType(sender, PictureBox)
        Dim picName As String = pic.Name
        If picName = PictureBox10.Name Then
            ComCmd.RemoteControl = 2
        ElseIf picName = PictureBox11.Name Then
            ComCmd.RemoteControl = 4
        ElseIf picName = PictureBox12.Name Then
            ComCmd.RemoteControl = 5
        ElseIf picName = PictureBox13.Name Then
            ComCmd.RemoteControl = 6
        ElseIf picName = PictureBox14.Name Then
            ComCmd.RemoteControl = 1
        ElseIf picName = PictureBox8.Name Then
            ComCmd.RemoteControl = 3
        End If

    End Sub

    Private Sub PictureBox10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseDown, PictureBox8.MouseDown, PictureBox11.MouseDown, PictureBox10.MouseDown, PictureBox13.MouseDown, PictureBox12.MouseDown
        Dim PictureBox As PictureBox = CType(sender, PictureBox)
        ' The press tint uses alpha 100, stronger than the hover tint of 50. No MouseUp handler
        ' exists, so the press tint stays until MouseLeave clears it.
        PictureBox.BackColor = Color.FromArgb(100, 172, 0, 247)

    End Sub

    ''' <summary>
    ''' Sets the tooltip in the current language, and any language other than the two Chinese ones
    ''' gets the English string.
    ''' </summary>
    Private Sub SetTip(ByRef pic As PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        If Language = _Language.简体中文 Then
            ToolTip1.SetToolTip(pic, str_C)
        ElseIf Language = _Language.繁体中文 Then
            ToolTip1.SetToolTip(pic, str_TW)
        Else
            ToolTip1.SetToolTip(pic, str_E)
        End If
    End Sub

    ''' <summary>
    ''' The hover handler applies the light tint, shows the hand cursor and sets the localized
    ''' tooltip naming the command that a click will send.
    ''' </summary>
    Private Sub PictureBox10_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox14.MouseEnter, PictureBox8.MouseEnter, PictureBox11.MouseEnter, PictureBox10.MouseEnter, PictureBox13.MouseEnter, PictureBox12.MouseEnter
        Dim pic As PictureBox = CType(sender, PictureBox)
        pic.BackColor = Color.FromArgb(50, 172, 0, 247)
        pic.Cursor = Cursors.Hand
        Dim picName As String = pic.Name
        If picName = PictureBox10.Name Then
            SetTip(pic, "停机", "停機", "Stop")
        ElseIf picName = PictureBox11.Name Then
            SetTip(pic, "加载", "加载", "OnLoad")
        ElseIf picName = PictureBox12.Name Then
            SetTip(pic, "报警复位", "報警復位", "Alarm Reset")
        ElseIf picName = PictureBox13.Name Then
            SetTip(pic, "维护", "維護", "Maint")
        ElseIf picName = PictureBox14.Name Then
            SetTip(pic, "开机", "開機", "Start")
        ElseIf picName = PictureBox8.Name Then
            SetTip(pic, "卸载", "卸載", "UnLoad")
        End If

    End Sub

    Private Sub PictureBox10_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox14.MouseLeave, PictureBox8.MouseLeave, PictureBox11.MouseLeave, PictureBox10.MouseLeave, PictureBox13.MouseLeave, PictureBox12.MouseLeave
        Dim pic As PictureBox = CType(sender, PictureBox)
        ' Leaving the icon clears both the hover tint and the press tint.
        pic.BackColor = Color.Transparent
    End Sub

End Class
