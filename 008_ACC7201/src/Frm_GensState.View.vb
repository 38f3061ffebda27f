' Shows a live status page for a controller: configured sensors are formatted from RealTimeData
' into value labels, input and output captions come from language tables chosen by
' Common.Language, and button or front-panel picture clicks become ComCmd.RemoteControl codes.
' Frm_GensState_Load copies the designer captions into the InputStr, OutputStr, WHStr,
' ConfigSensorStr and AlarmLbl arrays. InitView writes these arrays back when it resets the page,
' so Load has to run first. Besides reading RealTimeData, the file writes module-level state
' (ComCmd.RemoteControl, RemoteContorlFlag, WorkNum and FlexibleFlowUnit). Of these, only WorkNum
' is also read here.
Imports System.IO.Ports
Imports NorleNix
Imports NorleNix.Common
Partial Public Class Frm_GensState
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds an input caption. The language table is indexed by the entry's ModValue, and the
    ''' first three characters of the table text are replaced with ID and two spaces. For example, a
    ''' table string "ABCxyz" with ID 5 gives "5  xyz". A table string shorter than three characters
    ''' makes the Mid length negative, and Mid then throws ArgumentException.
    ''' </summary>
    Private Function GetInputString(ByVal Index As Config_Input, ByVal MonitorStr As String, ByVal ID As Byte) As String
        Dim tmpStr As String

        If Common.Language = _Language.简体中文 Then
            tmpStr = Input_C(BigConfig_Input.ConfigList(Index).ModValue)
        ElseIf Common.Language = _Language.繁体中文 Then
            tmpStr = Input_TW(BigConfig_Input.ConfigList(Index).ModValue)
        Else
            tmpStr = Input_E(BigConfig_Input.ConfigList(Index).ModValue)
        End If
        tmpStr = ID & "  " & Mid(tmpStr, 4, tmpStr.Length - 3)
        ' 0 + Index is the same entry used above. When its ModValue is 0, a non-blank MonitorStr
        ' replaces the table text but still gets the ID prefix. A blank or all-space MonitorStr
        ' falls back to the table text.
        If BigConfig_Input.ConfigList(0 + Index).ModValue = 0 Then
            Return IIf(Trim(MonitorStr) = "", tmpStr, ID & "  " & MonitorStr)
        Else
            Return tmpStr
        End If
    End Function

    ''' <summary>
    ''' Works the same way as GetInputString, except that no spaces go between ID and the text. For
    ''' example, "ABCxyz" with ID 2 gives "2xyz". There is also no MonitorStr override.
    ''' </summary>
    Private Function GetOutputString(ByVal Index As Config_Output, ByVal ID As Byte) As String
        Dim tmpStr As String

        If Common.Language = _Language.简体中文 Then
            tmpStr = Output_C(BigConfig_Output.ConfigList(Index).ModValue)
        ElseIf Common.Language = _Language.繁体中文 Then
            tmpStr = Output_TW(BigConfig_Output.ConfigList(Index).ModValue)
        Else
            tmpStr = Output_E(BigConfig_Output.ConfigList(Index).ModValue)
        End If
        tmpStr = ID & Mid(tmpStr, 4, tmpStr.Length - 3)

        Return tmpStr
    End Function

    ''' <summary>
    ''' The pair of remote buttons is shown only when the output entry's ModValue is exactly 24. Any
    ''' other value hides both.
    ''' </summary>
    Private Sub RemoteOutput(ByVal Index As Config_Output, ByVal btn1 As Button, ByVal btn2 As Button)
        If BigConfig_Output.ConfigList(Index).ModValue = 24 Then
            btn1.Visible = True
            btn2.Visible = True
        Else
            btn1.Visible = False
            btn2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fills one sensor row. A ModValue of 0 in either the sensor type or the curve entry disables
    ''' both labels and shows the "- - -" placeholder. Otherwise the label text depends on the
    ''' sensor type: 1 is temperature, 2 is pressure, 3 is a percentage, and 4 is flow. Any other
    ''' type enables the labels but leaves LblV.Text unchanged.
    ''' </summary>
    Private Sub ReadConfigSensor(ByVal SensorType As Config_Sensor, ByVal CurveType As Config_Sensor, ByVal CurveUnit As Config_Sensor, ByVal SensorValue As JianKong, ByVal LblC As Label, ByVal LblV As Label, Optional ByVal FuelFlag As Boolean = False)
        If BigConfig_Sensor.ConfigList(SensorType).ModValue = 0 Or BigConfig_Sensor.ConfigList(CurveType).ModValue = 0 Then
            LblC.Enabled = False : LblV.Enabled = False
            LblV.Text = "- - -"
            Exit Sub
        Else
            ' For flow sensors, curve unit 0 or 1 sets FlexibleFlowUnit. Any other unit leaves the
            ' previous value in place. This label still shows mm/s whatever the unit.
            If BigConfig_Sensor.ConfigList(SensorType).ModValue = 4 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 0 Then
                FlexibleFlowUnit = "m³/h"
            ElseIf BigConfig_Sensor.ConfigList(SensorType).ModValue = 4 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 1 Then
                FlexibleFlowUnit = "L/s"
            End If
            LblC.Enabled = True : LblV.Enabled = True
            Select Case BigConfig_Sensor.ConfigList(SensorType).ModValue
                Case 1 'Temperature  Unit  Scal
                    ' The raw values &H7FFF and &H7FFE are not converted. They are shown as "++++"
                    ' and "####" in every unit, and the same pattern repeats in each case below.
                    If RealTimeData(SensorValue) = &H7FFF& Then
                        LblV.Text = "++++" & "°C," & "++++" & "°F"
                    ElseIf RealTimeData(SensorValue) = &H7FFE& Then
                        LblV.Text = "####" & "°C," & "####" & "°F"
                    Else
                        ' The raw value is taken as °C, and Fahrenheit is 32 + C × 1.8, rounded to
                        ' a whole number. For example, 25 gives "25°C,77°F".
                        LblV.Text = Cint16(RealTimeData(SensorValue)) & "°C," & Format(32 + Cint16(RealTimeData(SensorValue)) * 1.8, "0") & "°F"
                    End If
                Case 2 'Pressure  Unit  Scal
                    If BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 3 Then
                        If RealTimeData(SensorValue) = &H7FFF& Then
                            LblV.Text = "++++MPa,++++bar,++++psi"
                        ElseIf RealTimeData(SensorValue) = &H7FFE& Then
                            LblV.Text = "####MPa,####bar,####psi"
                        Else
                            ' With curve unit 3, the raw value is read as bar. It is shown as
                            ' raw/10 MPa and raw × 14.5 psi. For example, 10 gives
                            ' "1.0MPa(10.0bar)145.0psi".
                            LblV.Text = Format(RealTimeData(SensorValue) / 10, "0.0") & "MPa(" & Format(RealTimeData(SensorValue), "0.0") & "bar)" & Format(RealTimeData(SensorValue) * 14.5, "0.0") & "psi"
                        End If
                    Else
                        If RealTimeData(SensorValue) = &H7FFF& Then
                            LblV.Text = "++++kPa,++++bar,++++psi"
                        ElseIf RealTimeData(SensorValue) = &H7FFE& Then
                            LblV.Text = "####kPa,####bar,####psi"
                        Else
                            ' With any other curve unit, the raw value is read as kPa. It is shown
                            ' as raw/100 bar and raw × 0.145 psi. For example, 300 gives
                            ' "300kPa,3.00bar,43.50psi".
                            LblV.Text = CType(RealTimeData(SensorValue), UInt16) & "kPa," & Format(RealTimeData(SensorValue) / 100, "0.00") & "bar," & Format(RealTimeData(SensorValue) * 0.145, "0.00") & "psi"
                        End If
                    End If
                Case 3
                    If RealTimeData(SensorValue) = &H7FFF& Then
                        ' The litre figure is added only when all three hold: ConfigList(454) is
                        ' 1, the curve unit is 1, and the caller passed FuelFlag = True.
                        If BigConfig_Sensor.ConfigList(454).ModValue = 1 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 1 And FuelFlag = True Then
                            LblV.Text = "++++%,++++L"
                        Else
                            LblV.Text = "++++%"
                        End If

                    ElseIf RealTimeData(SensorValue) = &H7FFE& Then
                        If BigConfig_Sensor.ConfigList(454).ModValue = 1 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 1 And FuelFlag = True Then

                            LblV.Text = "####%,####L"
                        Else
                            LblV.Text = "####%"
                        End If
                    Else
                        If BigConfig_Sensor.ConfigList(454).ModValue = 1 And BigConfig_Sensor.ConfigList(CurveUnit).ModValue = 1 And FuelFlag = True Then

                            ' Litres are the percentage of Capacity, rounded to a whole number.
                            ' For example, 50% with Capacity 400 gives "50%,200L".
                            LblV.Text = CType(RealTimeData(SensorValue), UInt16) & "%," & Format((RealTimeData(SensorValue) * Capacity / 100), "0") & "L"
                        Else
                            LblV.Text = CType(RealTimeData(SensorValue), UInt16) & "%"
                        End If
                    End If
                Case 4 'Flow
                    If RealTimeData(SensorValue) = &H7FFF& Then
                        LblV.Text = "++++mm/s"
                    ElseIf RealTimeData(SensorValue) = &H7FFE& Then
                        LblV.Text = "####mm/s"
                    Else
                        LblV.Text = CType(RealTimeData(SensorValue), UInt16) & "mm/s"
                    End If
            End Select
        End If


    End Sub

    ''' <summary>
    ''' Puts the page into its "no data" state: value labels show placeholders, inputs show the
    ''' open-switch image, outputs show the green image, and captions go back to the text cached at
    ''' Load. Because of the typed loop variables, every control in the scanned GroupBoxes must be a
    ''' Label, and every control in Panel_Input and Panel_Output must be a PictureBox. Any other
    ''' control type throws InvalidCastException.
    ''' </summary>
    Private Sub InitView()
        Dim lbl As Label
        For Each lbl In GroupBox1.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next
        ' These value labels are reset by name, on top of the GroupBox1 loop.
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

        For Each lbl In GroupBox3.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next
        For Each lbl In GroupBox5.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next
        For Each lbl In GroupBox11.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next
        For Each lbl In GroupBox12.Controls
            If lbl.Name.StartsWith("LblV") Then
                lbl.Text = "- - -"
            End If
        Next
        ' The date and time labels get their own "XX" placeholders instead of "- - -".
        LblV_101.Text = "XX-XX-XX"
        LblV_102.Text = "XX:XX:XX"

        Dim pic As PictureBox
        For Each pic In Panel_Input.Controls
            pic.Image = My.Resources.开关_断
        Next
        Me.Pic_Stop.Image = My.Resources.急停_断
        For Each pic In Panel_Output.Controls
            pic.Image = My.Resources.Green_Ulight
        Next

        ' These captions come from the arrays filled in Frm_GensState_Load. If InitView ran before
        ' Load, they would receive whatever those arrays held at that point.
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

        ' The three alarm lists, their alarm labels and the PictureBox7 LED are hidden or greyed
        ' until data arrives.
        ListBox1.Visible = False
        ListBox4.Visible = False
        ListBox5.Visible = False

        Lbl_Alarm1.Visible = False
        Lbl_Alarm4.Visible = False
        Lbl_Alarm5.Visible = False
        PictureBox7.Image = My.Resources.Led_Q_gray
    End Sub

#Region "主界面相关操作"

    Private Sub Frm_GensState_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*****************************************************************
        '窗体加载处理子
        '*****************************************************************
        CheckBox1.Focus()
        ' Timer1 is started and ReadModdataCount is set to -1 before anything else. This file does
        ' not read either of them.
        Me.Timer1.Enabled = True
        ReadModdataCount = -1
        ' Linguister is called before the captions are cached below. The cached arrays therefore
        ' hold whatever text the labels have after that call.
        Me.Linguister()
        pictureBoxs = New PictureBox() {Pic_Output1, Pic_Output2, Pic_Output3, Pic_Output4, Pic_Output5, Pic_Output6, Pic_Output7, Pic_Output8}
        ' Each key image becomes a child of its frame picture. This is why the Location of (3,2)
        ' that follows is relative to the frame and not to the form.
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
        ' Only the first six input captions are widened to 200.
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
        ' Only slots 0, 3 and 4 of AlarmLbl are filled. These match the three alarm labels that
        ' InitView hides.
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

#End Region

#Region "按钮事件处理"

    ''' <summary>
    ''' Each button BtnN1 or BtnN2 sends code 20 + N. For example, Btn_41 and Btn_42 both send 24.
    ''' The ...1 buttons leave RemoteContorlFlag at 1, while the ...2 buttons clear it to 0. WorkNum
    ''' becomes 3 unless it is already 4.
    ''' </summary>
    Private Sub Btn_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
Btn_11.Click, Btn_21.Click, Btn_31.Click, Btn_41.Click, Btn_51.Click, Btn_61.Click, Btn_71.Click, _
Btn_81.Click, Btn_91.Click, Btn_101.Click, Btn_12.Click, Btn_22.Click, Btn_32.Click, Btn_42.Click, _
Btn_52.Click, Btn_62.Click, Btn_72.Click, Btn_82.Click, Btn_92.Click, Btn_102.Click

        '*****************************************************************
        '单击按钮执行相应动作
        '*****************************************************************


        Try
            Dim btn As Button
            ' This cast is safe inside the Try, because the Handles list contains only Button
            ' controls.
            btn = CType(sender, Button)
            '远程控制标志位
            RemoteContorlFlag = 1

            '切换到远程控制模式
            If WorkNum <> 4 Then WorkNum = 3

            '远程启动
            Select Case btn.Name
                Case Btn_11.Name : ComCmd.RemoteControl = 21
                Case Btn_12.Name
                    RemoteContorlFlag = 0 : ComCmd.RemoteControl = 21

                    '远程停止
                Case Btn_21.Name : ComCmd.RemoteControl = 22
                Case Btn_22.Name
                    RemoteContorlFlag = 0 : ComCmd.RemoteControl = 22

                    '紧急停止
                Case Btn_31.Name : ComCmd.RemoteControl = 23
                Case Btn_32.Name
                    RemoteContorlFlag = 0 : ComCmd.RemoteControl = 23

                    '暂停进气
                Case Btn_41.Name : ComCmd.RemoteControl = 24
                Case Btn_42.Name
                    RemoteContorlFlag = 0 : ComCmd.RemoteControl = 24

                Case Btn_51.Name : ComCmd.RemoteControl = 25
                Case Btn_52.Name
                    RemoteContorlFlag = 0 : ComCmd.RemoteControl = 25

                Case Btn_61.Name : ComCmd.RemoteControl = 26
                Case Btn_62.Name
                    RemoteContorlFlag = 0 : ComCmd.RemoteControl = 26

                Case Btn_71.Name : ComCmd.RemoteControl = 27
                Case Btn_72.Name
                    RemoteContorlFlag = 0 : ComCmd.RemoteControl = 27

                Case Btn_81.Name : ComCmd.RemoteControl = 28
                Case Btn_82.Name
                    RemoteContorlFlag = 0 : ComCmd.RemoteControl = 28

                Case Btn_91.Name : ComCmd.RemoteControl = 29
                Case Btn_92.Name
                    RemoteContorlFlag = 0 : ComCmd.RemoteControl = 29

                Case Btn_101.Name : ComCmd.RemoteControl = 30
                Case Btn_102.Name
                    RemoteContorlFlag = 0 : ComCmd.RemoteControl = 30
            End Select

        Catch ex As Exception
            ' Any exception is shown to the user in a message box captioned with Common.ModName
            ' and is not rethrown.
            MsgBox(ex.ToString, MsgBoxStyle.Information, Common.ModName)
        End Try

    End Sub

#End Region

#Region "前面板按键事件处理"

    ''' <summary>
    ''' Maps each front-panel key to a command code, using the captions from the tooltips: Start is
    ''' 1, Stop is 2, UnLoad is 3, OnLoad is 4, Alarm Reset is 5, and Maint is 6.
    ''' </summary>
    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
     PictureBox10.Click, PictureBox11.Click, PictureBox12.Click, _
PictureBox13.Click, PictureBox14.Click, PictureBox8.Click

        Dim PictureBox As PictureBox
        PictureBox = CType(sender, PictureBox)

        Select Case PictureBox.Name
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

    ''' <summary>
    ''' These handlers give the pressed-key feedback. Pressing uses alpha 100, hovering and
    ''' releasing use alpha 50, and leaving resets the colour to transparent, all with the same
    ''' purple tint.
    ''' </summary>
    Private Sub PictureBox10_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
 PictureBox10.MouseDown, PictureBox11.MouseDown, PictureBox12.MouseDown, _
PictureBox13.MouseDown, PictureBox14.MouseDown, PictureBox8.MouseDown

        Dim PictureBox As PictureBox
        PictureBox = CType(sender, PictureBox)
        PictureBox.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub

    ''' <summary>
    ''' Picks one of the three tooltip strings by Language. Any language other than the two Chinese
    ''' values gets the English string.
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
PictureBox10.MouseEnter, PictureBox11.MouseEnter, PictureBox12.MouseEnter, _
PictureBox13.MouseEnter, PictureBox14.MouseEnter, PictureBox8.MouseEnter
        Dim PictureBox As PictureBox
        PictureBox = CType(sender, PictureBox)
        PictureBox.BackColor = Color.FromArgb(50, 172, 0, 247)
        PictureBox.Cursor = Cursors.Hand
        ' The tooltip is set again on every mouse enter. This keeps it matched to the current
        ' Language.
        Select Case PictureBox.Name
            Case PictureBox10.Name
                SetTip(PictureBox, "停机", "停機", "Stop")

            Case PictureBox11.Name
                SetTip(PictureBox, "加载", "加载", "OnLoad")
            Case PictureBox12.Name
                SetTip(PictureBox, "报警复位", "報警復位", "Alarm Reset")
            Case PictureBox13.Name
                SetTip(PictureBox, "维护", "維護", "Maint")
            Case PictureBox14.Name
                SetTip(PictureBox, "开机", "開機", "Start")
            Case PictureBox8.Name
                SetTip(PictureBox, "卸载", "卸載", "UnLoad")
        End Select
    End Sub

    Private Sub PictureBox10_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
 PictureBox10.MouseLeave, PictureBox11.MouseLeave, PictureBox12.MouseLeave, _
PictureBox13.MouseLeave, PictureBox14.MouseLeave, PictureBox8.MouseLeave
        Dim PictureBox As PictureBox
        PictureBox = CType(sender, PictureBox)
        PictureBox.BackColor = Color.Transparent
    End Sub

    Private Sub PictureBox10_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
    PictureBox10.MouseUp, PictureBox11.MouseUp, PictureBox12.MouseUp, _
PictureBox13.MouseUp, PictureBox14.MouseUp, PictureBox8.MouseUp
        Dim PictureBox As PictureBox
        PictureBox = CType(sender, PictureBox)
        ' On release the key goes back to the hover colour and not to transparent, because the
        ' pointer is still over it.
        PictureBox.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub

#End Region

#Region "辅助功能函数"

    ''' <summary>
    ''' Centres Panel1 horizontally when the form is wider than the panel, and otherwise pins it 10
    ''' pixels from the left. For example, a width of 1000 with a panel width of 800 gives Left =
    ''' 100.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If
    End Sub

#End Region

End Class
