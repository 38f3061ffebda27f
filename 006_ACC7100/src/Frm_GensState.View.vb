' Builds the generator status view. It turns configuration values into localized input and output
' captions, formats raw sensor readings into unit strings, and resets every value label to a
' placeholder. Mouse handlers give hover and press feedback, and button and picture clicks become
' remote-control codes written to ComCmd.RemoteControl. Load copies the designer captions into
' InputStr, OutputStr and WHStr. InitView later writes those arrays back, so the captions it
' restores are the ones Load captured.
Imports System
Imports System.Windows.Forms
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports ThoughtWorks.QRCode.Codec

Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the caption table for the current Language, with English as the fallback for any other
    ''' value, and indexes it by the configured ModValue of this input.
    ''' </summary>
    Private Function GetInputString(ByVal Index As Config_Input, ByVal MonitorStr As String, ByVal ID As Byte) As String
        Dim str As String

        If Language = _Language.简体中文 Then
            str = Input_C(BigConfig_Input.ConfigList(Index).ModValue)
        ElseIf Language = _Language.繁体中文 Then
            str = Input_TW(BigConfig_Input.ConfigList(Index).ModValue)
        Else
            str = Input_E(BigConfig_Input.ConfigList(Index).ModValue)
        End If

        ' Mid is 1-based, so the first three characters of the table text are dropped. The ID and
        ' two spaces are put in front: for the text "ab Foo" and ID 3 the result is "3  Foo". Text
        ' shorter than three characters gives a negative length, and Mid throws on that.
        str = ID & "  " & Mid(str, 4, str.Length - 3)
        ' Adding 0 leaves the index unchanged. Only when the configured value is 0 and MonitorStr
        ' is not blank does the monitor text replace the table text, still with the ID prefix.
        If BigConfig_Input.ConfigList(0 + Index).ModValue = 0 Then
            Return IIf(Trim(MonitorStr) = "", str, ID & "  " & MonitorStr)
        Else
            Return str
        End If

    End Function

    Private Function GetOutputString(ByVal Index As Config_Output, ByVal ID As Byte) As String
        Dim str As String

        If Language = _Language.简体中文 Then
            str = Output_C(BigConfig_Output.ConfigList(Index).ModValue)
        ElseIf Language = _Language.繁体中文 Then
            str = Output_TW(BigConfig_Output.ConfigList(Index).ModValue)
        Else
            str = Output_E(BigConfig_Output.ConfigList(Index).ModValue)
        End If

        ' Same trimming as for inputs, but with no spaces after the ID: for "ab Foo" and ID 3 the
        ' caption is "3Foo".
        str = ID & Mid(str, 4, str.Length - 3)


        Return str
    End Function

    Private Sub RemoteOutput(ByVal Index As Config_Output, ByVal btn1 As Button, ByVal btn2 As Button)
        ' The two remote buttons show only for output setting 24; any other value hides both.
        If BigConfig_Output.ConfigList(Index).ModValue = 24 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub

    '给出选择控制参数 温度 压力
    Private Sub ReadConfigSensor(ByVal SensorType As Config_Sensor, _
                                             ByVal CurveType As Config_Sensor, _
                                             ByVal CurveUnit As Config_Sensor, _
                                             ByVal SensorValue As JianKong, _
                                             ByVal LblC As Label, ByVal LblV As Label, _
                                             Optional ByVal FuelFlag As Boolean = False)

        ' If either the sensor type or the curve setting is 0, the row is greyed out and shows
        ' dashes, and no reading is formatted.
        If BigConfig_Sensor.ConfigList(SensorType).ModValue = 0 Or BigConfig_Sensor.ConfigList(CurveType).ModValue = 0 Then
            LblC.Enabled = False
            LblV.Enabled = False
            LblV.Text = "- - -"
        Else
            ' FlexibleFlowUnit changes only for sensor type 4: unit 0 gives m³/h and unit 1 gives
            ' L/s. Any other unit keeps the previous value.
            If BigConfig_Sensor.ConfigList(SensorType).ModValue = 4 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 0 Then
                Me.FlexibleFlowUnit = "m³/h"
            ElseIf BigConfig_Sensor.ConfigList(SensorType).ModValue = 4 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 1 Then
                Me.FlexibleFlowUnit = "L/s"
            End If
            LblC.Enabled = True
            LblV.Enabled = True
            Select Case BigConfig_Sensor.ConfigList(SensorType).ModValue
                Case 1  '温度

                    ' The raw values 32767 and 32766 are not converted. They show as plus or hash
                    ' placeholders in every unit of the reading.
                    If RealTimeData(SensorValue) = 32767 Then
                        LblV.Text = "++++°C,++++°F"
                    ElseIf RealTimeData(SensorValue) = 32766 Then

                        LblV.Text = "####°C,####°F"
                    Else
                        ' Fahrenheit is 32 + 1.8 × Celsius, formatted with "###". A reading of 25
                        ' gives "25°C,77°F".
                        LblV.Text = Cint16(RealTimeData(SensorValue)) & "°C," & Format(32 + Cint16(RealTimeData(SensorValue)) * 1.8, "###") & "°F"
                    End If
                Case 2  '压力
                    If RealTimeData(SensorValue) = 32767 Then
                        LblV.Text = "++++kPa,++++bar,++++psi,++++MPa"
                    ElseIf RealTimeData(SensorValue) = 32766 Then
                        LblV.Text = "####kPa,####bar,####psi,####MPa"
                    Else
                        ' For curve unit 3 the raw value is bar: MPa is raw/10 and psi is
                        ' raw×14.5, so 25 gives "2.5MPa,25bar,362.50psi".
                        If BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 3 Then
                            LblV.Text = Format(NorleNix.SharedFun.Cint16(RealTimeData(SensorValue)) / 10, "0.0") & "MPa," & _
                                NorleNix.SharedFun.Cint16(RealTimeData(SensorValue)) & "bar," & _
                                Format(NorleNix.SharedFun.Cint16(RealTimeData(SensorValue)) * 14.5, "0.00") & "psi"
                        Else
                            ' Otherwise the raw value is kPa: bar is raw/100 and psi is raw×0.145,
                            ' so 500 gives "500kPa,5.00bar,72.50psi".
                            LblV.Text = NorleNix.SharedFun.Cint16(RealTimeData(SensorValue)) & "kPa," & _
                                Format(NorleNix.SharedFun.Cint16(RealTimeData(SensorValue)) / 100, "0.00") & "bar," & _
                                Format(NorleNix.SharedFun.Cint16(RealTimeData(SensorValue)) * 0.145, "0.00") & "psi"
                        End If
                    End If
                Case 3  '液位
                    If RealTimeData(SensorValue) = 32767 Then
                        ' Litres are added only when config entries 496 and 99 are both 1 and the
                        ' caller passed FuelFlag. VB And evaluates all three terms.
                        If BigConfig_Sensor.ConfigList(496).ModValue = 1 And BigConfig_Sensor.ConfigList(99).ModValue = 1 And FuelFlag = True Then
                            LblV.Text = "++++%,++++L"
                        Else
                            LblV.Text = "++++%"
                        End If
                    ElseIf RealTimeData(SensorValue) = 32766 Then
                        If BigConfig_Sensor.ConfigList(496).ModValue = 1 And BigConfig_Sensor.ConfigList(99).ModValue = 1 And FuelFlag = True Then
                            LblV.Text = "####%,####L"
                        Else
                            LblV.Text = "####%"
                        End If
                    Else
                        If BigConfig_Sensor.ConfigList(496).ModValue = 1 And BigConfig_Sensor.ConfigList(99).ModValue = 1 And FuelFlag = True Then
                            ' Litres are percent × Capacity / 100, rounded to whole units: 40% of
                            ' a Capacity of 500 shows "40%,200L". Unlike temperature and pressure,
                            ' the raw value here is not passed through Cint16.
                            LblV.Text = RealTimeData(SensorValue) & "%," & Format(RealTimeData(SensorValue) * Me.Capacity / 100, "0") & "L"
                        Else
                            LblV.Text = RealTimeData(SensorValue) & "%"
                        End If
                    End If

                ' Sensor type 4 prints the raw value with mm/s, whatever FlexibleFlowUnit was just
                ' set to.
                Case 4
                    If RealTimeData(SensorValue) = 32767 Then
                        LblV.Text = "++++mm/s"
                    ElseIf RealTimeData(SensorValue) = 32766 Then
                        LblV.Text = "####mm/s"
                    Else
                        LblV.Text = RealTimeData(SensorValue) & "mm/s"
                    End If
            End Select
        End If
    End Sub


    Private Sub InitView()
        ' For Each casts every child control to Label, so these group boxes must hold only Labels
        ' or an InvalidCastException is thrown. Only labels whose names start with LblV are
        ' blanked; captions stay as they are.
        For Each lbl As Label In GroupBox1.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next

        For Each lbl As Label In GroupBox2.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next

        For Each lbl As Label In GroupBox3.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next

        For Each lbl As Label In GroupBox5.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next

        For Each lbl As Label In GroupBox11.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next

        For Each lbl As Label In GroupBox12.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next

        ' Date and time labels get their own placeholders instead of dashes.
        LblV_101.Text = "XX-XX-XX"
        LblV_102.Text = "XX:XX:XX"

        ' Every child of Panel_Input must be a PictureBox for this cast to hold. All of them are
        ' set to the open-switch image, and the stop indicator is reset on its own.
        For Each pic As PictureBox In Panel_Input.Controls
            pic.Image = My.Resources.开关_断
        Next
        Pic_Stop.Image = My.Resources.急停_断

        For Each pic As PictureBox In Panel_Output.Controls
            pic.Image = My.Resources.Green_Ulight
        Next
        Pic_Start.Image = My.Resources.Green_Ulight

        ' Restores the input, output and WH captions from the arrays Load filled from the designer
        ' text.
        LblC_41.Text = InputStr(0)
        LblC_42.Text = InputStr(1)
        LblC_43.Text = InputStr(2)
        LblC_44.Text = InputStr(3)
        LblC_45.Text = InputStr(4)
        LblC_46.Text = InputStr(5)

        LblC_81.Text = OutputStr(0)
        LblC_82.Text = OutputStr(1)
        LblC_83.Text = OutputStr(2)
        LblC_84.Text = OutputStr(3)
        LblC_85.Text = OutputStr(4)
        LblC_86.Text = OutputStr(5)
        LblC_87.Text = OutputStr(6)
        LblC_88.Text = OutputStr(7)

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
        ' Alarm lists and their headers start hidden.
        ListBox1.Visible = False
        ListBox4.Visible = False
        ListBox5.Visible = False
        Lbl_Alarm1.Visible = False
        Lbl_Alarm4.Visible = False
        Lbl_Alarm5.Visible = False

        '遥控开关清零
        PictureBox7.Image = My.Resources.Led_Q_gray
    End Sub

    ''' <summary>
    ''' Enables Timer1 and sets ReadModdataCount to -1 before the captions below are cached.
    ''' </summary>
    Private Sub Frm_GensState_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Focus()
        Timer1.Enabled = True
        ReadModdataCount = -1
        Linguister()

        '建立一个数组 
        Me.pictureBoxs = New PictureBox() {Pic_Output1, Pic_Output2, Pic_Output3, Pic_Output4, Pic_Output5, Pic_Output6, Pic_Output7, Pic_Output8}

        ' Reparenting each overlay into a background picture box makes its Location relative to
        ' that box. It also lets the Transparent back colour used on mouse leave show the parent's
        ' image.
        PictureBox1.Controls.Add(PictureBox10)
        PictureBox2.Controls.Add(PictureBox11)
        PictureBox3.Controls.Add(PictureBox12)
        PictureBox4.Controls.Add(PictureBox13)
        PictureBox5.Controls.Add(PictureBox14)
        PictureBox6.Controls.Add(PictureBox8)

        PictureBox10.Location = New System.Drawing.Point(3, 2)
        PictureBox11.Location = New System.Drawing.Point(3, 2)
        PictureBox12.Location = New System.Drawing.Point(3, 2)
        PictureBox13.Location = New System.Drawing.Point(3, 2)
        PictureBox14.Location = New System.Drawing.Point(3, 2)
        PictureBox8.Location = New System.Drawing.Point(3, 2)


        ' These captions are cached before any code overwrites them, so InitView can put back the
        ' designer text.
        ConfigSensorStr(0) = LblC_24.Text
        ConfigSensorStr(1) = LblC_25.Text
        ConfigSensorStr(2) = LblC_26.Text
        ConfigSensorStr(3) = LblC_27.Text
        ConfigSensorStr(4) = LblC_28.Text

        InputStr(0) = LblC_41.Text
        InputStr(1) = LblC_42.Text
        InputStr(2) = LblC_43.Text
        InputStr(3) = LblC_44.Text
        InputStr(4) = LblC_45.Text
        InputStr(5) = LblC_46.Text

        ' Input captions are widened so the longer texts from GetInputString fit.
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

        ' Only AlarmLbl slots 0, 3 and 4 are filled, matching the three alarm labels.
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

    '启动 停止 加载 卸载 急停 远控
    Private Sub Btn_11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
       Btn_82.Click, Btn_72.Click, Btn_81.Click, Btn_71.Click, Btn_11.Click, Btn_12.Click, Btn_21.Click, Btn_22.Click, _
       Btn_31.Click, Btn_32.Click, Btn_41.Click, Btn_42.Click, Btn_51.Click, Btn_52.Click, Btn_61.Click, Btn_62.Click

        ' Errors are reported in a message box titled ModName and are not rethrown.
        Try
            Dim Btn1 As Button = CType(sender, Button)
            ' Defaults to 1. Each second button of a pair (Btn_x2) resets it to 0 but sends the
            ' same code as its partner: Btn_32 gives flag 0 with code 23.
            RemoteContorlFlag = 1

            ' WorkNum is forced to 3 unless it is already 4.
            If WorkNum <> 4 Then
                WorkNum = 3
            End If

            ' Buttons are matched by Name, so renaming a control in the designer also changes
            ' which case it hits.
            Select Case Btn1.Name
                Case Btn_11.Name
                    ComCmd.RemoteControl = 21
                Case Btn_12.Name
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
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Information, ModName)
        End Try

    End Sub

    '开关
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        PictureBox8.Click, PictureBox10.Click, PictureBox11.Click, PictureBox12.Click, PictureBox13.Click, PictureBox14.Click

        ' Each overlay sends one code, matching its tooltip: Start 1, Stop 2, UnLoad 3, OnLoad 4,
        ' Alarm Reset 5, Maint 6.
        Dim Pic1 As PictureBox = CType(sender, PictureBox)

        Select Case Pic1.Name
            Case PictureBox10.Name
                ComCmd.RemoteControl = 2
            Case PictureBox11.Name
                ComCmd.RemoteControl = 4
            Case PictureBox12.Name
                ComCmd.RemoteControl = 5
            Case PictureBox13.Name
                ComCmd.RemoteControl = 6
            Case PictureBox14.Name
                ComCmd.RemoteControl = 1
            Case PictureBox8.Name
                ComCmd.RemoteControl = 3

        End Select
    End Sub

    Private Sub PictureBox10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        PictureBox8.MouseDown, PictureBox10.MouseDown, PictureBox11.MouseDown, PictureBox12.MouseDown, PictureBox13.MouseDown, PictureBox14.MouseDown
        Dim Pic As PictureBox = CType(sender, PictureBox)
        ' A pressed overlay gets a tint with alpha 100, stronger than the hover tint with alpha
        ' 50.
        Pic.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub

    ''' <summary>
    ''' Chooses the tooltip text in the same Language order as the caption lookups, so any unmatched
    ''' language gets the English text.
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

    Private Sub PictureBox10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        PictureBox8.MouseEnter, PictureBox10.MouseEnter, PictureBox11.MouseEnter, PictureBox12.MouseEnter, PictureBox13.MouseEnter, PictureBox14.MouseEnter

        ' Hover applies the light tint and hand cursor, then attaches the tooltip for the overlay
        ' under the pointer.
        Dim Pic As PictureBox = CType(sender, PictureBox)

        Pic.BackColor = Color.FromArgb(50, 172, 0, 247)
        Pic.Cursor = Cursors.Hand

        Select Case Pic.Name

            Case PictureBox10.Name
                SetTip(Pic, "停机", "停機", "Stop")

            Case PictureBox11.Name
                SetTip(Pic, "加载", "加载", "OnLoad")

            Case PictureBox12.Name
                SetTip(Pic, "报警复位", "報警復位", "Alarm Reset")

            Case PictureBox13.Name
                SetTip(Pic, "维护", "維護", "Maint")

            Case PictureBox14.Name
                SetTip(Pic, "开机", "開機", "Start")

            Case PictureBox8.Name
                SetTip(Pic, "卸载", "卸載", "UnLoad")

        End Select
    End Sub

    Private Sub PictureBox10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        PictureBox8.MouseLeave, PictureBox10.MouseLeave, PictureBox11.MouseLeave, PictureBox12.MouseLeave, PictureBox13.MouseLeave, PictureBox14.MouseLeave
        Dim Pic As PictureBox = CType(sender, PictureBox)

        ' Clearing to Transparent removes the hover or press tint and shows the parent picture
        ' again.
        Pic.BackColor = Color.Transparent
    End Sub

    Private Sub PictureBox10_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        PictureBox8.MouseUp, PictureBox10.MouseUp, PictureBox11.MouseUp, PictureBox12.MouseUp, PictureBox13.MouseUp, PictureBox14.MouseUp

        Dim Pic As PictureBox = CType(sender, PictureBox)
        ' Releasing the mouse goes back to the hover tint, because the pointer is still over the
        ' overlay.
        Pic.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub

#Region "控制"
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Panel1 is centred when the form is wider than it, and otherwise pinned 10 pixels from
        ' the left. The Double result is rounded to an Integer half to even: a form of 1001 with a
        ' panel of 800 gives 100.5, which becomes 100.
        If Me.Width > Panel1.Width Then
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If

    End Sub
#End Region


End Class
