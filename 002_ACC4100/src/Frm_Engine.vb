Imports NorleNix.Common
Imports NorleNix.Language
Imports ACC4100.Define_ACC4100


Partial Public Class Frm_Engine
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Kept as a field, not a local, so WriteValue can fall back on the previous packed value. It
    ''' starts at 0 when the form is constructed.
    ''' </summary>
    Dim sucessIndex As Byte

    ''' <summary>
    ''' InitializeComponent builds the controls. The Handles clauses below attach the event handlers
    ''' as it creates them, so no handler logic is needed in the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Acts only when the form becomes enabled again. ReadValueFlag decides the direction. When it
    ''' is True, the controls are reloaded from the config lists and any unsaved edits on screen are
    ''' replaced. When it is False, the current control state is pushed into the lists. Disabling
    ''' the form does nothing.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Engine_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The timer is stopped first so that Tick no longer writes to Label11 while the form is
        ' closing.
        Timer1.Enabled = False
        ' Closing is a save point: every control is copied back into the config lists. An edit
        ' therefore survives without any explicit save action on this form.
        WriteValue()
    End Sub

    ''' <summary>
    ''' Combo items go in before ReadValue, because SelectedIndex past the item count throws.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_ACC4100.AddComboItem(ComboBox1, ParaSet_ACC4100.EngineType_C, ParaSet_ACC4100.EngineType_TW, ParaSet_ACC4100.EngineType_E)
        Common_ACC4100.AddComboItem(ComboBox3, ParaSet_ACC4100.SpeedSignal_C, ParaSet_ACC4100.SpeedSignal_TW, ParaSet_ACC4100.SpeedSignal_E)
        Common_ACC4100.AddComboItem(ComboBox2, ParaSet_ACC4100.TempProtect_C, ParaSet_ACC4100.TempProtect_TW, ParaSet_ACC4100.TempProtect_E)
        ' ComboBox4, ComboBox5 and ComboBox7 share the CorrelateSensorSet2 item set. Their stored
        ' indexes therefore all refer to the same list of choices.
        Common_ACC4100.AddComboItem(ComboBox4, ParaSet_ACC4100.CorrelateSensorSet2_C, ParaSet_ACC4100.CorrelateSensorSet2_TW, ParaSet_ACC4100.CorrelateSensorSet2_E)
        Common_ACC4100.AddComboItem(ComboBox5, ParaSet_ACC4100.CorrelateSensorSet2_C, ParaSet_ACC4100.CorrelateSensorSet2_TW, ParaSet_ACC4100.CorrelateSensorSet2_E)
        Common_ACC4100.AddComboItem(ComboBox6, ParaSet_ACC4100.AdjSpeedType4000_C, ParaSet_ACC4100.AdjSpeedType4000_TW, ParaSet_ACC4100.AdjSpeedType4000_E)
        Common_ACC4100.AddComboItem(ComboBox7, ParaSet_ACC4100.CorrelateSensorSet2_C, ParaSet_ACC4100.CorrelateSensorSet2_TW, ParaSet_ACC4100.CorrelateSensorSet2_E)
        Common_ACC4100.AddComboItem(ComboBox8, ParaSet_ACC4100.SensorRanage_C, ParaSet_ACC4100.SensorRanage_TW, ParaSet_ACC4100.SensorRanage_E)
        Call Linguister()
        Call ReadValue()
        ' The timer starts only after ReadValue has filled every control, so the live label begins
        ' updating on a fully loaded form.
        Timer1.Enabled = True
    End Sub


    ''' <summary>
    ''' Copies each stored IndataValue into its control. WriteValue does the reverse with the same
    ''' list and index pairs. Any pair changed here must change there too, or the value is loaded
    ''' from one slot and saved to another. EditConfig_1 is loaded before EditConfig_6, 7, 4 and 10,
    ''' whose r/min labels are computed from it.
    ''' </summary>
    Private Sub ReadValue()
        ' SelectedIndex throws if the stored value is not a valid item index, so the list items
        ' must match the stored codes in both number and order.
        ComboBox1.SelectedIndex = BigConfig_Engine.ConfigList(0).IndataValue

        ' A check box is set only when the stored value is exactly 1, and any other value leaves
        ' it clear. WriteValue stores 1 or 0, so a value loaded and saved again becomes 1 or 0.
        CheckBox1.Checked = IIf(BigConfig_Engine.ConfigList(41).IndataValue = 1, True, False)
        CheckBox4.Checked = IIf(BigConfig_Module.ConfigList(8).IndataValue = 1, True, False)

        ' The stored value is ten times the displayed one. For example, 15 shows as 1.5, and
        ' WriteValue multiplies by 10 to store 15 again. NumericUpDown.Value throws
        ' ArgumentOutOfRangeException if the scaled value falls outside the control's Minimum and
        ' Maximum.
        NumericUpDown1.Value = BigConfig_Engine.ConfigList(3).IndataValue / 10
        EditConfig_1.CValue = BigConfig_Engine.ConfigList(4).IndataValue
        EditConfig_6.CValue = BigConfig_Engine.ConfigList(56).IndataValue
        EditConfig_7.CValue = BigConfig_Engine.ConfigList(42).IndataValue

        ComboBox3.SelectedIndex = BigConfig_Engine.ConfigList(1).IndataValue

        ' This field is scaled by 100. A stored 250 shows as 2.5 and is saved back as 250.
        ' NumericUpDown2 on the next line is not scaled.
        NumericUpDown3.Value = CType(BigConfig_Engine.ConfigList(2).IndataValue / 100, Decimal)
        NumericUpDown2.Value = CType(BigConfig_Engine.ConfigList(34).IndataValue, Decimal)

        EditConfig_4.CValue = BigConfig_Engine.ConfigList(37).IndataValue
        EditConfig_5.CValue = BigConfig_Engine.ConfigList(38).IndataValue

        CheckBox5.Checked = IIf(BigConfig_Engine.ConfigList(46).IndataValue = 1, True, False)

        EditConfig_3.CValue = BigConfig_Engine.ConfigList(49).IndataValue
        EditConfig_2.CValue = BigConfig_Engine.ConfigList(50).IndataValue

        EditConfig_8.CValue = BigConfig_Engine.ConfigList(47).IndataValue
        EditConfig_9.CValue = BigConfig_Engine.ConfigList(48).IndataValue
        EditConfig_10.CValue = BigConfig_Module.ConfigList(28).IndataValue

        CheckBox6.Checked = IIf(BigConfig_Maintenance.ConfigList(118).IndataValue = 1, True, False)
        ' The field is editable only when its flag at Maintenance item 118 is 1. This matches
        ' CheckBox6 at load.
        EditConfig_11.Enabled = IIf(BigConfig_Maintenance.ConfigList(118).IndataValue = 1, True, False)
        EditConfig_11.CValue = BigConfig_Maintenance.ConfigList(119).IndataValue

        CheckBox7.Checked = IIf(BigConfig_Maintenance.ConfigList(114).IndataValue = 1, True, False)
        ' Panel4 is enabled at load only when Maintenance item 114 is 1, the same test used for
        ' CheckBox7.
        Panel4.Enabled = IIf(BigConfig_Maintenance.ConfigList(114).IndataValue = 1, True, False)

        EditConfig_12.CValue = BigConfig_Maintenance.ConfigList(115).IndataValue
        EditConfig_13.CValue = BigConfig_Maintenance.ConfigList(116).IndataValue
        EditConfig_14.CValue = BigConfig_Maintenance.ConfigList(117).IndataValue
        ' ComboBox2 reads Sensor item 369. It is the only control on this form backed by the
        ' Sensor list.
        ComboBox2.SelectedIndex = BigConfig_Sensor.ConfigList(369).IndataValue

        CheckBox8.Checked = IIf(BigConfig_Engine.ConfigList(43).IndataValue = 1, True, False)

        CheckBox9.Checked = IIf(BigConfig_Engine.ConfigList(36).IndataValue = 1, False, True)

        EditConfig_15.CValue = BigConfig_Maintenance.ConfigList(112).IndataValue
        CheckBox10.Checked = IIf(BigConfig_Maintenance.ConfigList(110).IndataValue = 1, True, False)
        EditConfig_16.CValue = BigConfig_Maintenance.ConfigList(111).IndataValue

        CheckBox11.Checked = IIf(BigConfig_Compressor.ConfigList(0).IndataValue = 1, True, False)

        ' Compressor items 1 to 5 map to EditConfig_21 down to EditConfig_17, in reverse control
        ' order. WriteValue uses the same reversed pairing.
        EditConfig_21.CValue = BigConfig_Compressor.ConfigList(1).IndataValue
        EditConfig_20.CValue = BigConfig_Compressor.ConfigList(2).IndataValue
        EditConfig_19.CValue = BigConfig_Compressor.ConfigList(3).IndataValue
        EditConfig_18.CValue = BigConfig_Compressor.ConfigList(4).IndataValue
        EditConfig_17.CValue = BigConfig_Compressor.ConfigList(5).IndataValue

        CheckBox12.Checked = IIf(BigConfig_Compressor.ConfigList(6).IndataValue = 1, True, False)
        EditConfig_25.CValue = BigConfig_Compressor.ConfigList(7).IndataValue
        ' ComboBox5 and ComboBox4 use the same item list but are backed by different lists:
        ' Compressor item 8 and Maintenance item 105.
        ComboBox5.SelectedIndex = BigConfig_Compressor.ConfigList(8).IndataValue
        ComboBox4.SelectedIndex = BigConfig_Maintenance.ConfigList(105).IndataValue

        '流量汇聚线
        EditConfig_22.CValue = BigConfig_Engine.ConfigList(57).IndataValue

        ' Restores CheckBox2 and CheckBox3 from Engine item 35 and enables EditConfig_4 and
        ' EditConfig_5 to match.
        selectCheck()


        ' This box is set without the IIf test used elsewhere. The stored number is converted to
        ' Boolean, so any nonzero value checks it, not only 1. WriteValue still saves 1 or 0.
        CheckBox13.Checked = BigConfig_Compressor.ConfigList(9).IndataValue
        EditConfig_24.CValue = BigConfig_Compressor.ConfigList(10).IndataValue
        EditConfig_26.CValue = BigConfig_Compressor.ConfigList(11).IndataValue
        EditConfig_23.CValue = BigConfig_Compressor.ConfigList(12).IndataValue
        EditConfig_27.CValue = BigConfig_Compressor.ConfigList(13).IndataValue

        ' ComboBox6 is backed by RDPressCurve item 48, the only RDPressCurve value on this form.
        ComboBox6.SelectedIndex = BigConfig_RDPressCurve.ConfigList(48).IndataValue

        CheckBox15.Checked = IIf(BigConfig_Engine.ConfigList(58).IndataValue = 1, True, False)
        EditConfig_29.CValue = BigConfig_Engine.ConfigList(59).IndataValue


        'KZ-说明：KZ已经废弃，不过借用了该界面的发动机参数
        CheckBox14.Checked = IIf(BigConfig_EngineKZ.ConfigList(0).IndataValue = 1, True, False)
        EditConfig_28.CValue = BigConfig_EngineKZ.ConfigList(1).IndataValue
        EditConfig_30.CValue = BigConfig_EngineKZ.ConfigList(2).IndataValue

        CheckBox16.Checked = IIf(BigConfig_EngineKZ.ConfigList(3).IndataValue = 1, True, False)
        EditConfig_31.CValue = BigConfig_EngineKZ.ConfigList(4).IndataValue
        EditConfig_32.CValue = BigConfig_EngineKZ.ConfigList(5).IndataValue

        CheckBox17.Checked = IIf(BigConfig_EngineKZ.ConfigList(6).IndataValue = 1, True, False)
        EditConfig_33.CValue = BigConfig_EngineKZ.ConfigList(7).IndataValue
        EditConfig_34.CValue = BigConfig_EngineKZ.ConfigList(8).IndataValue

        CheckBox18.Checked = IIf(BigConfig_EngineKZ.ConfigList(9).IndataValue = 1, True, False)
        EditConfig_35.CValue = BigConfig_EngineKZ.ConfigList(10).IndataValue

        CheckBox19.Checked = IIf(BigConfig_EngineKZ.ConfigList(11).IndataValue = 1, True, False)
        EditConfig_36.CValue = BigConfig_EngineKZ.ConfigList(12).IndataValue

        CheckBox20.Checked = IIf(BigConfig_EngineKZ.ConfigList(13).IndataValue = 1, True, False)
        EditConfig_39.CValue = BigConfig_EngineKZ.ConfigList(14).IndataValue
        EditConfig_38.CValue = BigConfig_EngineKZ.ConfigList(15).IndataValue
        EditConfig_37.CValue = BigConfig_EngineKZ.ConfigList(16).IndataValue

        ' ComboBox8 and ComboBox7 take EngineKZ items 17 and 18. They are loaded last, so an
        ' invalid stored index here throws only after every other control is already filled.
        ComboBox8.SelectedIndex = BigConfig_EngineKZ.ConfigList(17).IndataValue
        ComboBox7.SelectedIndex = BigConfig_EngineKZ.ConfigList(18).IndataValue
    End Sub

    ''' <summary>
    ''' Copies every control back into the config lists, mirroring ReadValue pair by pair. A combo
    ''' with no selection writes -1. ReadValue can assign that back without error because -1 clears
    ''' the selection.
    ''' </summary>
    Private Sub WriteValue()

        BigConfig_Engine.ConfigList(0).IndataValue = ComboBox1.SelectedIndex

        BigConfig_Engine.ConfigList(41).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
        BigConfig_Module.ConfigList(8).IndataValue = IIf(CheckBox4.Checked, 1, 0)

        ' Reverses the divide-by-10 in ReadValue. For example, a displayed 1.5 is stored as 15.
        BigConfig_Engine.ConfigList(3).IndataValue = NumericUpDown1.Value * 10
        BigConfig_Engine.ConfigList(4).IndataValue = EditConfig_1.CValue
        BigConfig_Engine.ConfigList(56).IndataValue = EditConfig_6.CValue
        BigConfig_Engine.ConfigList(42).IndataValue = EditConfig_7.CValue

        BigConfig_Engine.ConfigList(1).IndataValue = ComboBox3.SelectedIndex
        ' Reverses the divide-by-100 in ReadValue. For example, 2.5 is stored as 250.
        BigConfig_Engine.ConfigList(2).IndataValue = NumericUpDown3.Value * 100
        BigConfig_Engine.ConfigList(34).IndataValue = NumericUpDown2.Value

        BigConfig_Engine.ConfigList(37).IndataValue = EditConfig_4.CValue
        BigConfig_Engine.ConfigList(38).IndataValue = EditConfig_5.CValue

        ' Packs the two check boxes into one stored value: 0 when only CheckBox2 is checked, 1
        ' when only CheckBox3 is, and 2 when both are. If neither is checked, no branch runs and
        ' sucessIndex keeps whatever it held before. The click handlers below stop the user from
        ' clearing both.
        If CheckBox2.Checked = True And CheckBox3.Checked = False Then sucessIndex = 0
        If CheckBox2.Checked = False And CheckBox3.Checked = True Then sucessIndex = 1
        If CheckBox2.Checked = True And CheckBox3.Checked = True Then sucessIndex = 2
        ' Engine item 35 gets the packed check box state. selectCheck unpacks this same 0, 1 or 2
        ' code when the form loads.
        BigConfig_Engine.ConfigList(35).IndataValue = sucessIndex


        BigConfig_Engine.ConfigList(46).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)

        BigConfig_Engine.ConfigList(49).IndataValue = EditConfig_3.CValue
        BigConfig_Engine.ConfigList(50).IndataValue = EditConfig_2.CValue

        BigConfig_Engine.ConfigList(47).IndataValue = EditConfig_8.CValue
        BigConfig_Engine.ConfigList(48).IndataValue = EditConfig_9.CValue
        BigConfig_Module.ConfigList(28).IndataValue = EditConfig_10.CValue

        BigConfig_Maintenance.ConfigList(118).IndataValue = IIf(CheckBox6.Checked = True, 1, 0)
        ' EditConfig_11 is saved even while it is disabled. Its value is kept whatever CheckBox6
        ' says.
        BigConfig_Maintenance.ConfigList(119).IndataValue = EditConfig_11.CValue

        BigConfig_Maintenance.ConfigList(114).IndataValue = IIf(CheckBox7.Checked = True, 1, 0)
        BigConfig_Maintenance.ConfigList(115).IndataValue = EditConfig_12.CValue
        BigConfig_Maintenance.ConfigList(116).IndataValue = EditConfig_13.CValue
        BigConfig_Maintenance.ConfigList(117).IndataValue = EditConfig_14.CValue
        BigConfig_Sensor.ConfigList(369).IndataValue = ComboBox2.SelectedIndex

        BigConfig_Engine.ConfigList(43).IndataValue = IIf(CheckBox8.Checked = True, 1, 0)

        BigConfig_Engine.ConfigList(36).IndataValue = IIf(CheckBox9.Checked = True, 0, 1)

        BigConfig_Maintenance.ConfigList(112).IndataValue = EditConfig_15.CValue

        BigConfig_Maintenance.ConfigList(110).IndataValue = IIf(CheckBox10.Checked = True, 1, 0)
        BigConfig_Maintenance.ConfigList(111).IndataValue = EditConfig_16.CValue

        BigConfig_Compressor.ConfigList(0).IndataValue = IIf(CheckBox11.Checked = True, 1, 0)

        BigConfig_Compressor.ConfigList(1).IndataValue = EditConfig_21.CValue
        BigConfig_Compressor.ConfigList(2).IndataValue = EditConfig_20.CValue
        BigConfig_Compressor.ConfigList(3).IndataValue = EditConfig_19.CValue
        BigConfig_Compressor.ConfigList(4).IndataValue = EditConfig_18.CValue
        BigConfig_Compressor.ConfigList(5).IndataValue = EditConfig_17.CValue

        BigConfig_Compressor.ConfigList(6).IndataValue = IIf(CheckBox12.Checked = True, 1, 0)
        BigConfig_Compressor.ConfigList(7).IndataValue = EditConfig_25.CValue
        BigConfig_Compressor.ConfigList(8).IndataValue = ComboBox5.SelectedIndex

        BigConfig_Maintenance.ConfigList(105).IndataValue = ComboBox4.SelectedIndex

        BigConfig_Engine.ConfigList(57).IndataValue = EditConfig_22.CValue

        BigConfig_Compressor.ConfigList(9).IndataValue = IIf(CheckBox13.Checked = True, 1, 0)
        BigConfig_Compressor.ConfigList(10).IndataValue = EditConfig_24.CValue
        BigConfig_Compressor.ConfigList(11).IndataValue = EditConfig_26.CValue
        BigConfig_Compressor.ConfigList(12).IndataValue = EditConfig_23.CValue
        BigConfig_Compressor.ConfigList(13).IndataValue = EditConfig_27.CValue

        BigConfig_RDPressCurve.ConfigList(48).IndataValue = ComboBox6.SelectedIndex

        BigConfig_Engine.ConfigList(58).IndataValue = IIf(CheckBox15.Checked = True, 1, 0)
        BigConfig_Engine.ConfigList(59).IndataValue = EditConfig_29.CValue


        'KZ-说明：KZ已经废弃，不过借用了该界面的发动机参数
        BigConfig_EngineKZ.ConfigList(0).IndataValue = IIf(CheckBox14.Checked = True, 1, 0)
        BigConfig_EngineKZ.ConfigList(1).IndataValue = EditConfig_28.CValue
        BigConfig_EngineKZ.ConfigList(2).IndataValue = EditConfig_30.CValue

        BigConfig_EngineKZ.ConfigList(3).IndataValue = IIf(CheckBox16.Checked = True, 1, 0)
        BigConfig_EngineKZ.ConfigList(4).IndataValue = EditConfig_31.CValue
        BigConfig_EngineKZ.ConfigList(5).IndataValue = EditConfig_32.CValue

        BigConfig_EngineKZ.ConfigList(6).IndataValue = IIf(CheckBox17.Checked = True, 1, 0)
        BigConfig_EngineKZ.ConfigList(7).IndataValue = EditConfig_33.CValue
        BigConfig_EngineKZ.ConfigList(8).IndataValue = EditConfig_34.CValue

        BigConfig_EngineKZ.ConfigList(9).IndataValue = IIf(CheckBox18.Checked = True, 1, 0)
        BigConfig_EngineKZ.ConfigList(10).IndataValue = EditConfig_35.CValue

        BigConfig_EngineKZ.ConfigList(11).IndataValue = IIf(CheckBox19.Checked = True, 1, 0)
        BigConfig_EngineKZ.ConfigList(12).IndataValue = EditConfig_36.CValue

        BigConfig_EngineKZ.ConfigList(13).IndataValue = IIf(CheckBox20.Checked = True, 1, 0)
        BigConfig_EngineKZ.ConfigList(14).IndataValue = EditConfig_39.CValue
        BigConfig_EngineKZ.ConfigList(15).IndataValue = EditConfig_38.CValue
        BigConfig_EngineKZ.ConfigList(16).IndataValue = EditConfig_37.CValue

        BigConfig_EngineKZ.ConfigList(17).IndataValue = ComboBox8.SelectedIndex
        BigConfig_EngineKZ.ConfigList(18).IndataValue = ComboBox7.SelectedIndex
    End Sub

    ''' <summary>
    ''' Unpacks Engine item 35 into the two check boxes. Val turns the stored value into a number
    ''' first. Any value other than 0, 1 or 2 matches no Case and leaves both boxes as they were
    ''' before this call. For example, 2 checks both boxes and enables both EditConfig_4 and
    ''' EditConfig_5.
    ''' </summary>
    Private Sub selectCheck()
        Select Case Val(BigConfig_Engine.ConfigList(35).IndataValue)
            Case 0
                CheckBox2.Checked = True
                CheckBox3.Checked = False
            Case 1
                CheckBox2.Checked = False
                CheckBox3.Checked = True
            Case 2
                CheckBox2.Checked = True
                CheckBox3.Checked = True
        End Select

        ' The enables are set after the Select, so they follow the final box state even when no
        ' Case matched.
        EditConfig_4.Enabled = CheckBox2.Checked
        EditConfig_5.Enabled = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' This handler also runs when ReadValue assigns SelectedIndex, so the dependent controls are
    ''' set correctly as soon as the form loads.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' CheckBox1 is disabled only for item 0. Its checked state is still written back by
        ' WriteValue.
        If ComboBox1.SelectedIndex = 0 Then
            CheckBox1.Enabled = False
        Else
            CheckBox1.Enabled = True
        End If

        '高速机
        If ComboBox1.SelectedIndex = 39 Then
            CheckBox9.Visible = True
        Else
            CheckBox9.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' ReadValue's assignment of ComboBox3.SelectedIndex raises this handler, so the Panel5 and
    ''' Panel6 enable states are restored on load.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Index 0 enables Panel6 and index 1 enables Panel5. Any other index leaves both panels as
        ' they were.
        If ComboBox3.SelectedIndex = 0 Then
            Panel5.Enabled = False
            Panel6.Enabled = True
        ElseIf ComboBox3.SelectedIndex = 1 Then
            Panel5.Enabled = True
            Panel6.Enabled = False
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While either communication error flag is set, a placeholder is shown instead of
        ' RealTimeData(5).
        If ComData_Err Or Com_Err Then
            Label11.Text = "- - -"
            Exit Sub
        End If
        ' The text is rewritten on every tick. Once both error flags clear, the live value
        ' replaces the placeholder on the next tick.
        Label11.Text = RealTimeData(5)
    End Sub

    Private Sub EditConfig_4_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        ' Shows the percentage together with the speed it gives when applied to EditConfig_1. For
        ' example, 1500 at 80% gives 1200 r/min. CLng rounds halves to the nearest even number.
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_4.CValue / 100) & "r/min)"

    End Sub

    ''' <summary>
    ''' EditConfig_1 is the base for every percentage label. When it changes, the labels of
    ''' EditConfig_4, 6, 7 and 10 are rebuilt so their r/min figures stay current.
    ''' </summary>
    Private Sub EditConfig_1_myTrackBar1_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_4.CValue / 100) & "r/min)"
        EditConfig_6.CView = EditConfig_6.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_6.CValue / 100) & "r/min)"
        EditConfig_7.CView = EditConfig_7.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_7.CValue / 100) & "r/min)"
        EditConfig_10.CView = EditConfig_10.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_10.CValue / 100) & "r/min)"
    End Sub

    ''' <summary>
    ''' Uses the same formula as EditConfig_4: the percentage times EditConfig_1, divided by 100 and
    ''' rounded with CLng. For example, 1800 at 50% shows 900 r/min.
    ''' </summary>
    Private Sub EditConfig_6_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        EditConfig_6.CView = EditConfig_6.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_6.CValue / 100) & "r/min)"
    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_7.CView = EditConfig_7.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_7.CValue / 100) & "r/min)"
    End Sub

    ''' <summary>
    ''' EditConfig_10 is stored in Module item 28, not in the Engine list. Its r/min figure is still
    ''' computed from EditConfig_1.
    ''' </summary>
    Private Sub EditConfig_10_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        EditConfig_10.CView = EditConfig_10.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_10.CValue / 100) & "r/min)"
    End Sub

    ''' <summary>
    ''' A WinForms CheckBox toggles Checked before raising Click, so this handler sees the new
    ''' state. If the user clears CheckBox2 while CheckBox3 is clear, it is checked again at once,
    ''' which keeps the packed value in WriteValue from reaching the case where neither box is
    ''' checked. The handlers respond only to Click, so selectCheck's programmatic changes do not
    ''' trigger them.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If CheckBox3.Checked = False Then CheckBox2.Checked = True
        EditConfig_4.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        ' Mirror of CheckBox2_Click: CheckBox3 cannot be cleared while CheckBox2 is clear.
        If CheckBox2.Checked = False Then CheckBox3.Checked = True
        EditConfig_5.Enabled = CheckBox3.Checked
    End Sub

End Class
