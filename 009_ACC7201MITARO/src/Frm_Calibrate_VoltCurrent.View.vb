' Sets up a calibration form for voltage and current sensors. Loading turns on ComCmd.ReadJZData,
' resizes both sensor arrays, fills two combo boxes, blanks the readouts, disables every action
' button and starts Timer1 before the per-sensor setup runs. Closing clears both ComCmd read
' flags.
Imports NorleNix.Common
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Public WithEvents RuntimeSet_Command As System.Windows.Forms.Button
    Public WithEvents Label6 As System.Windows.Forms.Label

    ''' <summary>
    ''' ReadMonitorData is cleared here even though Load never sets it.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadJZData = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComCmd.ReadJZData = True
        ' Sensor(7) gives eight entries, indices 0 to 7. ReDim without Preserve also throws away
        ' any earlier sensor data.
        ReadModdataCount = -1  : ReDim RSensorType.Sensor(7) : ReDim RCurrentSensorType.Sensor(7)
        AddComboItem(Cbo_31, DeadlineAction_C, DeadlineAction_TW, DeadlineAction_E)
        AddComboItem(Cbo_61, Enable_C, Enable_TW, Enable_E)
        ' Index 0 is valid only if AddComboItem has added at least one item.
        Cbo_31.SelectedIndex = 0 : Cbo_61.SelectedIndex = 0
        Linguister() : InitValue() : Timer1.Enabled = True
        FuelLevelSensorInitValue() : DischargePressSensorInitValue() : DischargeTempSensorInitValue()
        Config1SensorInitValue() : Config2SensorInitValue() : Config3SensorInitValue() : Config4SensorInitValue() : Config5SensorInitValue()
        SensorCurve()
    End Sub

    Private Sub InitValue()
        ' Every control in Panel2 must be a Label, or the loop throws InvalidCastException. The
        ' number 0 is converted to the text "0".
        For Each ctl As Label In Panel2.Controls
            ctl.Text = 0
        Next
        LblV_21.Text = 0 : LblV_23.Text = 0
        Btn_11.Enabled = False : Btn_12.Enabled = False
        Btn_13.Enabled = False : Btn_14.Enabled = False
        Btn_15.Enabled = False : Btn_16.Enabled = False
        Btn_17.Enabled = False : Btn_18.Enabled = False
        Btn_Init_1.Enabled = False
        Btn_All_1.Enabled = False
        Btn_21.Enabled = False : Btn_23.Enabled = False
        Btn_Init_2.Enabled = False
        Btn_All_2.Enabled = False
        Btn_31.Enabled = False : Btn_32.Enabled = False
        Button1.Enabled = False
        Button_sryw.Enabled = False
        Button_spqyl.Enabled = False
        Button_s3.Enabled = False
        Button_s4.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Btn_61.Enabled = False : Btn_62.Enabled = False : RuntimeSet_Command.Enabled = False
        ' This overrides the 0 set above, so LblV_21 ends up showing "XX:XX:XX".
        LblV_21.Text = "XX:XX:XX"
    End Sub

End Class
