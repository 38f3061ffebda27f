' Prepares a voltage and current calibration form. Loading sets the shared ReadJZData flag, resets
' ReadModdataCount, sizes the sensor tables, fills the option lists, resets the display, starts
' Timer1 and then runs the sensor setup routines. Closing clears both shared reading flags.
Imports ACC7201.Define_ACC7200
Imports ACC7201.Common_ACC7200
Imports NorleNix.Common
Imports NorleNix.Common.ComCmd
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Public WithEvents RuntimeSet_Command As System.Windows.Forms.Button
    Public WithEvents Label6 As System.Windows.Forms.Label

    ''' <summary>
    ''' Both flags are cleared on close, including ReadMonitorData, which this form never sets.
    ''' </summary>
    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadJZData = False
        ComCmd.ReadMonitorData = False

    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ComCmd.ReadJZData = True
        ' Reset to -1 on every load instead of keeping the value from an earlier opening of the
        ' form.
        ReadModdataCount = -1

        ' An upper bound of 7 gives eight elements (0 to 7) and discards the earlier contents of
        ' both arrays.
        ReDim RSensorType.Sensor(7)
        ReDim RCurrentSensorType.Sensor(7)

        AddComboItem(Cbo_31, ParaSet_ACC7200.DeadlineAction_C, ParaSet_ACC7200.DeadlineAction_TW, ParaSet_ACC7200.DeadlineAction_E)
        AddComboItem(Cbo_61, ParaSet_ACC7200.Enable_C, ParaSet_ACC7200.Enable_TW, ParaSet_ACC7200.Enable_E)
        ' Setting index 0 needs AddComboItem to have added at least one item; on an empty list
        ' this throws.
        Cbo_31.SelectedIndex = 0
        Cbo_61.SelectedIndex = 0
        Linguister()
        ' Runs before Timer1 is enabled, so labels and buttons are reset before the first tick.
        InitValue()
        Timer1.Enabled = True
        FuelLevelSensorInitValue()
        DischargePressSensorInitValue()
        DischargeTempSensorInitValue()

        Config1SensorInitValue()
        Config2SensorInitValue()
        Config3SensorInitValue()
        Config4SensorInitValue()
        Config5SensorInitValue()
        SensorCurve()
    End Sub
    Private Sub InitValue()
        ' Every control in Panel2 must be a Label, or this cast throws InvalidCastException.
        For Each mlbl As Label In Panel2.Controls
            mlbl.Text = 0
        Next
        LblV_21.Text = 0
        LblV_23.Text = 0
        Btn_11.Enabled = False
        Btn_12.Enabled = False
        Btn_13.Enabled = False
        Btn_14.Enabled = False
        Btn_15.Enabled = False
        Btn_16.Enabled = False
        Btn_17.Enabled = False
        Btn_18.Enabled = False
        Btn_Init_1.Enabled = False
        Btn_All_1.Enabled = False
        Btn_21.Enabled = False
        Btn_23.Enabled = False
        Btn_Init_2.Enabled = False
        Btn_All_2.Enabled = False
        Btn_31.Enabled = False
        Btn_32.Enabled = False
        Button1.Enabled = False
        Button_sryw.Enabled = False
        Button_spqyl.Enabled = False
        Button_s3.Enabled = False
        Button_s4.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button5.Enabled = False
        Btn_61.Enabled = False
        Btn_62.Enabled = False
        RuntimeSet_Command.Enabled = false
        ' Replaces the 0 written to this label earlier, so the placeholder text is what shows.
        LblV_21.Text = "XX:XX:XX"

    End Sub


End Class
