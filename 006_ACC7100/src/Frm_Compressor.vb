Imports NorleNix
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class Frm_Compressor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control numbers do not follow configuration index order. WriteValue alone holds the mapping
    ''' from each control to its table slot, so renumbering or re-adding a control in the designer
    ''' needs a matching change there.
    ''' </summary>
    Friend WithEvents EditConfig_1 As NorleNix.EditConfig_
    ''' <summary>
    ''' CheckBox1 is read from and written to Compressor slot 5. No CheckedChanged handler is
    ''' attached to it, so ticking it enables or disables nothing on the screen.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_3 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_2 As NorleNix.EditConfig_
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_6 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_5 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_4 As NorleNix.EditConfig_
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Panel8 is switched by CheckBox3, not by a checkbox with a matching number. The same holds
    ''' for most panels, so check the CheckedChanged handlers for each pairing before moving a field
    ''' from one panel to another.
    ''' </summary>
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_11 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_10 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_9 As NorleNix.EditConfig_
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_14 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_13 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_12 As NorleNix.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_7 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_8 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_15 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_16 As NorleNix.EditConfig_
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_17 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_18 As NorleNix.EditConfig_
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_19 As NorleNix.EditConfig_
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_20 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_21 As NorleNix.EditConfig_
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_24 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_25 As NorleNix.EditConfig_
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_22 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_23 As NorleNix.EditConfig_
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_26 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_28 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_27 As NorleNix.EditConfig_
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_29 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_30 As NorleNix.EditConfig_
    ''' <summary>
    ''' ComboBox1's selected position is stored in Sensor slot 508 rather than in the compressor
    ''' table. Its items are added at load from the CorrelateSensorSet1 item sets.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_31 As NorleNix.EditConfig_
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_32 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_33 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_34 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_35 As NorleNix.EditConfig_
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_36 As NorleNix.EditConfig_
    ''' <summary>
    ''' ComboBox2's selected position is stored in Module slot 16. Its items come from the
    ''' CorrelateSensorSet item sets added at load.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' ComboBox3's selected position goes to slot 48 of BigConfig_RDPressCurve. Its items come from
    ''' the SelectAdjust item sets added at load.
    ''' </summary>
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_37 As NorleNix.EditConfig_
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_38 As NorleNix.EditConfig_
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' CheckBox16 maps to Compressor slot 49, the highest compressor slot used on this screen.
    ''' ReadValue and WriteValue both handle it last among the compressor entries.
    ''' </summary>
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    ''' <summary>
    ''' ComboBox4's selected position is stored in Module slot 20. Its items come from the
    ''' CorrelateSensorSet3 item sets added at load.
    ''' </summary>
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_39 As NorleNix.EditConfig_

    ''' <summary>
    ''' Runs once when the form first loads, and the three steps must keep this order. AddComboItem
    ''' fills the four combo boxes first, because ReadValue sets a SelectedIndex only when the
    ''' stored number is below Items.Count at that moment. Linguister then sets the captions, and
    ''' ReadValue copies the stored settings onto the controls last. Panel Enabled states are not
    ''' set here directly; they follow from the CheckedChanged handlers that ReadValue triggers.
    ''' </summary>
    Private Sub Frm_Compressor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Each call hands AddComboItem three item sets whose names end in _C, _TW and _E, and
        ' AddComboItem decides which of them fills the list. The order of the items it adds fixes
        ' which stored number selects which item.
        Common_ACC7100.AddComboItem(ComboBox1, ParaSet_ACC7100.CorrelateSensorSet1_C, ParaSet_ACC7100.CorrelateSensorSet1_TW, ParaSet_ACC7100.CorrelateSensorSet1_E)
        Common_ACC7100.AddComboItem(ComboBox2, ParaSet_ACC7100.CorrelateSensorSet_C, ParaSet_ACC7100.CorrelateSensorSet_TW, ParaSet_ACC7100.CorrelateSensorSet_E)
        Common_ACC7100.AddComboItem(ComboBox3, ParaSet_ACC7100.SelectAdjust_C, ParaSet_ACC7100.SelectAdjust_TW, ParaSet_ACC7100.SelectAdjust_E)
        Common_ACC7100.AddComboItem(ComboBox4, ParaSet_ACC7100.CorrelateSensorSet3_C, ParaSet_ACC7100.CorrelateSensorSet3_TW, ParaSet_ACC7100.CorrelateSensorSet3_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Handles the form being enabled or disabled by other code. Only the change to enabled does
    ''' anything; when the form is disabled, both the controls and the tables are left as they are.
    ''' </summary>
    Private Sub Frm_Compressor_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' Define_ACC7100.ReadValueFlag picks the direction of the copy. When it is True, the
            ' tables are shown again and anything typed since the last write is overwritten on
            ' screen. When it is False, the screen's current values are pushed into the tables.
            ' For example, with the flag False, a new value typed into EditConfig_2 is stored in
            ' Compressor slot 1 once the form is re-enabled.
            If Define_ACC7100.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Closing the form always commits every control's value to the tables through WriteValue. This
    ''' handler has no path that discards edits made on screen.
    ''' </summary>
    Private Sub Frm_Compressor_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Fills the controls from the configuration tables, slot for slot as WriteValue stores them.
    ''' </summary>
    Private Sub ReadValue()
        ' Reads every Compressor slot from 0 to 49, plus Sensor slot 508, Module slots 14 to 16
        ' and 18 to 20, RDPressCurve slot 48 and BigConfig_6000 slots 2 and 3. The statements
        ' follow the screen layout, in the same sequence as WriteValue, not in slot order.
        Me.EditConfig_1.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(0).IndataValue
        Me.EditConfig_2.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(1).IndataValue
        Me.EditConfig_3.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(2).IndataValue
        ' A check box is ticked only when its slot holds exactly 1. Any other value, such as 2,
        ' shows as unchecked, and the next WriteValue stores 0. So a value other than 0 or 1 does
        ' not survive a read followed by a write through this screen.
        Me.CheckBox1.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(5).IndataValue = 1)
        Me.EditConfig_5.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(3).IndataValue
        Me.EditConfig_6.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(4).IndataValue
        Me.CheckBox2.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(8).IndataValue = 1)
        Me.EditConfig_7.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(9).IndataValue
        Me.EditConfig_8.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(10).IndataValue
        Me.CheckBox3.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(13).IndataValue = 1)
        Me.EditConfig_9.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(14).IndataValue
        Me.EditConfig_10.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(15).IndataValue
        Me.EditConfig_11.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(16).IndataValue
        Me.EditConfig_4.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(17).IndataValue
        Me.EditConfig_16.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(18).IndataValue
        Me.CheckBox4.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(20).IndataValue = 1)
        Me.EditConfig_12.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(21).IndataValue
        Me.EditConfig_13.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(22).IndataValue
        Me.EditConfig_14.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(23).IndataValue
        ' EditConfig_15 reads slot 25, which lies between the third drain valve's slot 24 and
        ' CheckBox5's slot 26.
        Me.EditConfig_15.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(25).IndataValue
        Me.CheckBox5.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(26).IndataValue = 1)
        Me.EditConfig_17.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(27).IndataValue
        Me.EditConfig_18.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(28).IndataValue
        ' EditConfig_37 is read out of slot order here, at the same point in the sequence where
        ' WriteValue stores it.
        Me.EditConfig_37.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(48).IndataValue
        Me.CheckBox6.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(29).IndataValue = 1)
        Me.CheckBox7.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(30).IndataValue = 1)
        Me.EditConfig_19.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(31).IndataValue
        Me.CheckBox8.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(32).IndataValue = 1)
        Me.EditConfig_20.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(33).IndataValue
        Me.EditConfig_21.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(34).IndataValue
        Me.CheckBox9.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(6).IndataValue = 1)
        ' EditConfig_22 and EditConfig_23 read slots 7 and 11, which are not adjacent. The second
        ' drain valve's two times are therefore split around CheckBox2's slots 8 to 10.
        Me.EditConfig_22.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(7).IndataValue
        Me.EditConfig_23.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(11).IndataValue
        Me.CheckBox10.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(12).IndataValue = 1)
        Me.EditConfig_24.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(19).IndataValue
        Me.EditConfig_25.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(24).IndataValue
        Me.CheckBox11.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(35).IndataValue = 1)
        Me.EditConfig_26.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(36).IndataValue
        Me.EditConfig_27.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(37).IndataValue
        Me.EditConfig_28.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(38).IndataValue
        Me.CheckBox12.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(39).IndataValue = 1)
        Me.EditConfig_29.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(40).IndataValue
        Me.EditConfig_30.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(41).IndataValue
        ' Only the upper bound is checked. A stored number at or above the item count leaves the
        ' current selection unchanged. For example, a stored 4 when ComboBox1 holds 3 items is
        ' skipped, and the next WriteValue then stores the current position in Sensor slot 508 in
        ' place of the 4.
        If Define_ACC7100.BigConfig_Sensor.ConfigList(508).IndataValue < Me.ComboBox1.Items.Count Then Me.ComboBox1.SelectedIndex = Define_ACC7100.BigConfig_Sensor.ConfigList(508).IndataValue
        Me.EditConfig_31.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(42).IndataValue
        Me.CheckBox13.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(43).IndataValue = 1)
        Me.EditConfig_34.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(44).IndataValue
        Me.EditConfig_35.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(45).IndataValue
        Me.EditConfig_33.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(46).IndataValue
        Me.EditConfig_32.CValue = Define_ACC7100.BigConfig_Compressor.ConfigList(47).IndataValue
        ' CheckBox14's state, its temperature value and ComboBox2's position come from Module
        ' slots 14, 15 and 16, not from the compressor table.
        Me.CheckBox14.Checked = (Define_ACC7100.BigConfig_Module.ConfigList(14).IndataValue = 1)
        Me.EditConfig_36.CValue = Define_ACC7100.BigConfig_Module.ConfigList(15).IndataValue
        ' ComboBox2 gets the same upper-bound check as ComboBox1, and so do ComboBox3 and
        ' ComboBox4 below.
        If Define_ACC7100.BigConfig_Module.ConfigList(16).IndataValue < Me.ComboBox2.Items.Count Then Me.ComboBox2.SelectedIndex = Define_ACC7100.BigConfig_Module.ConfigList(16).IndataValue
        ' ComboBox3 reads the curve table rather than the compressor table. Its number selects a
        ' curve, while the curve's points are handled by the editor opened from Button2.
        If Define_ACC7100.BigConfig_RDPressCurve.ConfigList(48).IndataValue < Me.ComboBox3.Items.Count Then Me.ComboBox3.SelectedIndex = Define_ACC7100.BigConfig_RDPressCurve.ConfigList(48).IndataValue
        ' BigConfig_6000 supplies CheckBox15 from slot 2 and EditConfig_38 from slot 3. When this
        ' assignment changes CheckBox15, its handler also sets Panel17's Enabled state.
        Me.CheckBox15.Checked = (Define_ACC7100.BigConfig_6000.ConfigList(2).IndataValue = 1)
        Me.EditConfig_38.CValue = Define_ACC7100.BigConfig_6000.ConfigList(3).IndataValue
        ' CheckBox16 is read from Compressor slot 49 after the entries from the other tables, so
        ' the compressor reads do not form one block.
        Me.CheckBox16.Checked = (Define_ACC7100.BigConfig_Compressor.ConfigList(49).IndataValue = 1)
        ' CheckBox17, EditConfig_39 and ComboBox4 come from Module slots 18, 19 and 20, in that
        ' order.
        Me.CheckBox17.Checked = (Define_ACC7100.BigConfig_Module.ConfigList(18).IndataValue = 1)
        Me.EditConfig_39.CValue = Define_ACC7100.BigConfig_Module.ConfigList(19).IndataValue
        If Define_ACC7100.BigConfig_Module.ConfigList(20).IndataValue < Me.ComboBox4.Items.Count Then Me.ComboBox4.SelectedIndex = Define_ACC7100.BigConfig_Module.ConfigList(20).IndataValue
    End Sub

    ''' <summary>
    ''' Copies every setting on this screen into the in-memory configuration tables. Each assignment
    ''' names its table and index directly, so a slot moved in a table must be moved here too. Every
    ''' control is written on each call, including those inside a panel disabled by its checkbox, so
    ''' a disabled feature still stores whatever values its fields hold. A check box is stored as 1
    ''' when checked and 0 when not. For example, a checked CheckBox1 sets Compressor slot 5 to 1.
    ''' </summary>
    Private Sub WriteValue()
        '空压机选项
        Define_ACC7100.BigConfig_Compressor.ConfigList(0).IndataValue = Me.EditConfig_1.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(1).IndataValue = Me.EditConfig_2.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(2).IndataValue = Me.EditConfig_3.CValue
        ' The checkbox lands in slot 5, while slots 3 and 4 come from EditConfig_5 and
        ' EditConfig_6 just below. The block is ordered by screen layout, not by index.
        Define_ACC7100.BigConfig_Compressor.ConfigList(5).IndataValue = CUShort(IIf(Me.CheckBox1.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(3).IndataValue = Me.EditConfig_5.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(4).IndataValue = Me.EditConfig_6.CValue
        ' CheckBox2's group occupies slots 8 to 10. The second drain valve's slots 6 and 7 sit
        ' just before it and are written further down.
        Define_ACC7100.BigConfig_Compressor.ConfigList(8).IndataValue = CUShort(IIf(Me.CheckBox2.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(9).IndataValue = Me.EditConfig_7.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(10).IndataValue = Me.EditConfig_8.CValue
        ' CheckBox3's group uses slots 13 to 16: first the flag, then the set value, return value
        ' and delay from EditConfig_9, EditConfig_10 and EditConfig_11.
        Define_ACC7100.BigConfig_Compressor.ConfigList(13).IndataValue = CUShort(IIf(Me.CheckBox3.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(14).IndataValue = Me.EditConfig_9.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(15).IndataValue = Me.EditConfig_10.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(16).IndataValue = Me.EditConfig_11.CValue
        ' EditConfig_4 and EditConfig_16 fill slots 17 and 18, apart from the other low-numbered
        ' controls.
        Define_ACC7100.BigConfig_Compressor.ConfigList(17).IndataValue = Me.EditConfig_4.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(18).IndataValue = Me.EditConfig_16.CValue
        ' CheckBox4's group has the same shape as CheckBox3's, with a flag, set value, return
        ' value and delay, in slots 20 to 23.
        Define_ACC7100.BigConfig_Compressor.ConfigList(20).IndataValue = CUShort(IIf(Me.CheckBox4.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(21).IndataValue = Me.EditConfig_12.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(22).IndataValue = Me.EditConfig_13.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(23).IndataValue = Me.EditConfig_14.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(25).IndataValue = Me.EditConfig_15.CValue
        ' CheckBox5's flag goes to slot 26, and EditConfig_17 and EditConfig_18 go to slots 27 and
        ' 28.
        Define_ACC7100.BigConfig_Compressor.ConfigList(26).IndataValue = CUShort(IIf(Me.CheckBox5.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(27).IndataValue = Me.EditConfig_17.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(28).IndataValue = Me.EditConfig_18.CValue
        ' EditConfig_37 takes Compressor slot 48, placed between slots 28 and 29 in this list.
        ' Slot 49 is filled further down from CheckBox16.
        Define_ACC7100.BigConfig_Compressor.ConfigList(48).IndataValue = Me.EditConfig_37.CValue
        ' CheckBox6 and CheckBox7 fill the adjacent slots 29 and 30. Only CheckBox7 drives a
        ' panel, and EditConfig_19 in slot 31 is written right after it.
        Define_ACC7100.BigConfig_Compressor.ConfigList(29).IndataValue = CUShort(IIf(Me.CheckBox6.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(30).IndataValue = CUShort(IIf(Me.CheckBox7.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(31).IndataValue = Me.EditConfig_19.CValue
        ' CheckBox8's flag is slot 32 and EditConfig_20 is slot 33. EditConfig_21, written next,
        ' takes slot 34.
        Define_ACC7100.BigConfig_Compressor.ConfigList(32).IndataValue = CUShort(IIf(Me.CheckBox8.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(33).IndataValue = Me.EditConfig_20.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(34).IndataValue = Me.EditConfig_21.CValue
        ' The second and third drain valve groups fill slots 6, 7, 11, 12, 19 and 24. These are
        ' gaps left between the first groups' slots.
        Define_ACC7100.BigConfig_Compressor.ConfigList(6).IndataValue = CUShort(IIf(Me.CheckBox9.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(7).IndataValue = Me.EditConfig_22.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(11).IndataValue = Me.EditConfig_23.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(12).IndataValue = CUShort(IIf(Me.CheckBox10.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(19).IndataValue = Me.EditConfig_24.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(24).IndataValue = Me.EditConfig_25.CValue
        ' CheckBox11's group is slots 35 to 38: the flag, then EditConfig_26, EditConfig_27 and
        ' EditConfig_28 in control-number order.
        Define_ACC7100.BigConfig_Compressor.ConfigList(35).IndataValue = CUShort(IIf(Me.CheckBox11.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(36).IndataValue = Me.EditConfig_26.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(37).IndataValue = Me.EditConfig_27.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(38).IndataValue = Me.EditConfig_28.CValue
        ' CheckBox12's flag is slot 39 and EditConfig_29 is slot 40. EditConfig_30, written next,
        ' takes slot 41.
        Define_ACC7100.BigConfig_Compressor.ConfigList(39).IndataValue = CUShort(IIf(Me.CheckBox12.Checked, 1, 0))
        Define_ACC7100.BigConfig_Compressor.ConfigList(40).IndataValue = Me.EditConfig_29.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(41).IndataValue = Me.EditConfig_30.CValue
        ' This value goes to the sensor table, not the compressor table. The stored number is the
        ' item's position in ComboBox1, with the first item as 0. Reordering or inserting combo
        ' items changes what the controller receives.
        Define_ACC7100.BigConfig_Sensor.ConfigList(508).IndataValue = Me.ComboBox1.SelectedIndex
        ' EditConfig_31 alone fills slot 42, between the sensor choice and CheckBox13's flag in
        ' slot 43.
        Define_ACC7100.BigConfig_Compressor.ConfigList(42).IndataValue = Me.EditConfig_31.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(43).IndataValue = CUShort(IIf(Me.CheckBox13.Checked, 1, 0))
        ' In CheckBox13's group the control numbers run against the slots. EditConfig_34 and
        ' EditConfig_35 take slots 44 and 45, while EditConfig_33 and EditConfig_32 take slots 46
        ' and 47. Swapping two of these lines would swap the stored upper and lower pressure
        ' pairs.
        Define_ACC7100.BigConfig_Compressor.ConfigList(44).IndataValue = Me.EditConfig_34.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(45).IndataValue = Me.EditConfig_35.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(46).IndataValue = Me.EditConfig_33.CValue
        Define_ACC7100.BigConfig_Compressor.ConfigList(47).IndataValue = Me.EditConfig_32.CValue
        ' Module table slots 14 to 16 and 18 to 20 are written from this screen. Slot 17 is not
        ' touched here.
        Define_ACC7100.BigConfig_Module.ConfigList(14).IndataValue = CUShort(IIf(Me.CheckBox14.Checked, 1, 0))
        Define_ACC7100.BigConfig_Module.ConfigList(15).IndataValue = Me.EditConfig_36.CValue
        ' As with the other combo boxes, the item position is stored as the value. The list order
        ' must stay aligned with the values the module table expects.
        Define_ACC7100.BigConfig_Module.ConfigList(16).IndataValue = Me.ComboBox2.SelectedIndex
        ' The curve choice goes to slot 48 of the curve table, not the compressor table. The curve
        ' points themselves are edited in the dialog opened by Button2.
        Define_ACC7100.BigConfig_RDPressCurve.ConfigList(48).IndataValue = Me.ComboBox3.SelectedIndex
        ' The vent valve enable and its minimum opening pressure go to slots 2 and 3 of
        ' BigConfig_6000.
        Define_ACC7100.BigConfig_6000.ConfigList(2).IndataValue = CUShort(IIf(Me.CheckBox15.Checked, 1, 0))
        Define_ACC7100.BigConfig_6000.ConfigList(3).IndataValue = Me.EditConfig_38.CValue
        ' CheckBox16 is written to Compressor slot 49 here, after the module, curve and
        ' BigConfig_6000 entries.
        Define_ACC7100.BigConfig_Compressor.ConfigList(49).IndataValue = CUShort(IIf(Me.CheckBox16.Checked, 1, 0))
        ' CheckBox17, EditConfig_39 and ComboBox4 fill Module slots 18, 19 and 20, in that order.
        Define_ACC7100.BigConfig_Module.ConfigList(18).IndataValue = CUShort(IIf(Me.CheckBox17.Checked, 1, 0))
        Define_ACC7100.BigConfig_Module.ConfigList(19).IndataValue = Me.EditConfig_39.CValue
        ' SelectedIndex is -1 when no item is selected, and that number is what this line passes
        ' to Module slot 20. The same holds for the other three combo box writes.
        Define_ACC7100.BigConfig_Module.ConfigList(20).IndataValue = Me.ComboBox4.SelectedIndex
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick

    End Sub

    ''' <summary>
    ''' Fills every caption on the screen from Common.Language. Any language value other than the
    ''' two Chinese variants falls through to the English captions. A control added to the form
    ''' needs a caption in all three branches, or it keeps its designer text in the missing
    ''' language.
    ''' </summary>
    Private Sub Linguister()
        ' Only caption properties are assigned here: the EditConfig_ controls get CName, while
        ' group boxes, check boxes and labels get Text. No value or selection property is touched
        ' in any branch.
        If Common.Language = Common._Language.简体中文 Then
            Me.GroupBox1.Text = "空压机选项"
            Me.GroupBox7.Text = "调速设置"
            Me.CheckBox1.Text = "加载阀自动控制使能"
            Me.CheckBox2.Text = "自动排水阀控制"
            Me.CheckBox3.Text = "负载率过高保护"
            Me.CheckBox4.Text = "超压自动卸载"
            ' Several editors share one caption. For example, EditConfig_9, EditConfig_12,
            ' EditConfig_19, EditConfig_20 and EditConfig_31 are all captioned as a set value.
            ' Which setting an editor holds is clear only from the checkbox or group around it and
            ' from its slot in WriteValue.
            Me.EditConfig_1.CName = "卸荷转速"
            Me.EditConfig_2.CName = "目标压力"
            Me.EditConfig_3.CName = "卸荷动作压力"
            Me.EditConfig_4.CName = "负载率过高降速速率"
            Me.EditConfig_16.CName = "负载率过高维持转速"
            Me.EditConfig_5.CName = "升速速率设置"
            Me.EditConfig_6.CName = "降速速率设置"
            Me.EditConfig_7.CName = "输出时间"
            Me.EditConfig_8.CName = "间隔时间"
            Me.EditConfig_9.CName = "设置值"
            Me.EditConfig_10.CName = "返回值"
            Me.EditConfig_11.CName = "延时值"
            Me.EditConfig_12.CName = "设置值"
            Me.EditConfig_13.CName = "返回值"
            Me.EditConfig_14.CName = "延时值"
            Me.EditConfig_15.CName = "带载转速"
            Me.CheckBox5.Text = "旁通阀控制"
            Me.EditConfig_17.CName = "旁通转速"
            Me.EditConfig_18.CName = "旁通压力"
            ' EditConfig_21 is captioned as a delay and stored in slot 34, right after CheckBox8's
            ' set value in slot 33.
            Me.EditConfig_21.CName = "延时值"
            Me.EditConfig_37.CName = "运行转速"
            Me.CheckBox6.Text = "开机自动加载使能"
            Me.CheckBox7.Text = "排气压力高禁止开机"
            Me.EditConfig_19.CName = "设置值"
            Me.CheckBox8.Text = "排气温度低禁止加载"
            Me.EditConfig_20.CName = "设置值"
            Me.CheckBox9.Text = "自动排水阀2控制"
            Me.EditConfig_22.CName = "输出时间"
            Me.EditConfig_23.CName = "间隔时间"
            Me.CheckBox10.Text = "自动排水阀3控制"
            Me.EditConfig_24.CName = "输出时间"
            Me.EditConfig_25.CName = "间隔时间"
            Me.CheckBox11.Text = "自动待机控制使能"
            Me.EditConfig_26.CName = "待机延时"
            Me.EditConfig_27.CName = "启动压力"
            Me.EditConfig_28.CName = "延时"
            Me.CheckBox12.Text = "目标压力补偿使能"
            Me.EditConfig_29.CName = "补偿系数"
            Me.EditConfig_30.CName = "自动停机压力"
            Me.Label1.Text = "压力传感器关联"
            Me.GroupBox13.Text = "排气压力差设置"
            Me.EditConfig_31.CName = "设置值"
            Me.CheckBox13.Text = "额定转速智能设置使能"
            Me.EditConfig_34.CName = "压力上限"
            Me.EditConfig_35.CName = "对应转速"
            Me.EditConfig_33.CName = "压力下限"
            Me.EditConfig_32.CName = "对应转速"
            Me.GroupBox15.Text = "升压曲线设置"
            Me.Label2.Text = "升压曲线"
            Me.CheckBox14.Text = "开机怠速延时关联温度"
            Me.EditConfig_36.CName = "温度设置值"
            Me.Label3.Text = "传感器关联"
            ' GroupBox17 receives the same caption as GroupBox7 in both Chinese branches, while
            ' the English branch gives the two groups different captions.
            Me.GroupBox17.Text = "调速设置"
            Me.Label5.Text = "发动机调速选择"
            Me.Label4.Text = "容调曲线"
            Me.CheckBox15.Text = "放空阀"
            Me.EditConfig_38.CName = "最小打开压力"
            Me.CheckBox16.Text = "警告报警加卸载使能"
            Me.CheckBox17.Text = "起动放空阀输出使能"
            Me.EditConfig_39.CName = "温度设置值"
            Me.Label6.Text = "关联传感器设置"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "空壓機選項"
            Me.GroupBox7.Text = "調速設置"
            Me.CheckBox1.Text = "加載閥自動控制使能"
            Me.CheckBox2.Text = "自動排水閥控制"
            Me.CheckBox3.Text = "負載率過高保護"
            Me.CheckBox4.Text = "超壓自動卸載"
            Me.EditConfig_1.CName = "卸荷轉速"
            Me.EditConfig_2.CName = "目標壓力"
            Me.EditConfig_3.CName = "卸荷動作壓力"
            Me.EditConfig_4.CName = "負載率過高降速速率"
            Me.EditConfig_16.CName = "負載率過高維持轉速"
            Me.EditConfig_5.CName = "升速速率設置"
            Me.EditConfig_6.CName = "降速速率設置"
            Me.EditConfig_7.CName = "輸出時間"
            Me.EditConfig_8.CName = "間隔時間"
            Me.EditConfig_9.CName = "設置值"
            Me.EditConfig_10.CName = "返回值"
            Me.EditConfig_11.CName = "延時值"
            Me.EditConfig_12.CName = "設置值"
            Me.EditConfig_13.CName = "返回值"
            Me.EditConfig_14.CName = "延時值"
            Me.EditConfig_15.CName = "帶載轉速"
            Me.CheckBox5.Text = "旁通閥控制"
            Me.EditConfig_17.CName = "旁通轉速"
            Me.EditConfig_18.CName = "旁通壓力"
            Me.EditConfig_21.CName = "延時值"
            Me.EditConfig_37.CName = "運行轉速"
            Me.CheckBox6.Text = "開機自動加載使能"
            Me.CheckBox7.Text = "排氣壓力高禁止開機"
            Me.EditConfig_19.CName = "設置值"
            Me.CheckBox8.Text = "排氣溫度低禁止加載"
            Me.EditConfig_20.CName = "設置值"
            Me.CheckBox9.Text = "自動排水閥2控制"
            Me.EditConfig_22.CName = "輸出時間"
            Me.EditConfig_23.CName = "間隔時間"
            Me.CheckBox10.Text = "自動排水閥3控制"
            Me.EditConfig_24.CName = "輸出時間"
            Me.EditConfig_25.CName = "間隔時間"
            Me.CheckBox11.Text = "自動待機控制使能"
            Me.EditConfig_26.CName = "待機延時"
            Me.EditConfig_27.CName = "啟動壓力"
            Me.EditConfig_28.CName = "延時"
            Me.CheckBox12.Text = "目標壓力補償使能"
            Me.EditConfig_29.CName = "補償係數"
            Me.EditConfig_30.CName = "自動停機壓力"
            Me.Label1.Text = "壓力傳感器關聯"
            Me.GroupBox13.Text = "排氣壓力差設置"
            Me.EditConfig_31.CName = "設置值"
            Me.CheckBox13.Text = "額定轉速智能設置使能"
            Me.EditConfig_34.CName = "壓力上限"
            Me.EditConfig_35.CName = "對應轉速"
            Me.EditConfig_33.CName = "壓力下限"
            Me.EditConfig_32.CName = "對應轉速"
            Me.GroupBox15.Text = "升壓曲線設置"
            Me.Label2.Text = "升壓曲線"
            Me.CheckBox14.Text = "開機怠速延時關聯溫度"
            Me.EditConfig_36.CName = "溫度設置值"
            Me.Label3.Text = "傳感器關聯"
            Me.GroupBox17.Text = "調速設置"
            Me.Label5.Text = "發動機調速選擇"
            Me.Label4.Text = "容調曲線"
            Me.CheckBox15.Text = "放空閥"
            Me.EditConfig_38.CName = "最小打開壓力"
            Me.CheckBox16.Text = "警告報警加卸載使能"
            Me.CheckBox17.Text = "起動放空閥輸出使能"
            Me.EditConfig_39.CName = "溫度設置值"
            Me.Label6.Text = "關聯傳感器設置"

        Else
            ' Reached for any language value other than the two Chinese ones. Some English
            ' captions, such as Control Enable for CheckBox11 and Factor Enable for CheckBox12,
            ' are shorter than their Chinese counterparts and rely on the surrounding group for
            ' their meaning.
            Me.GroupBox1.Text = "Compressor Set"
            Me.GroupBox7.Text = "Speed Rate Set"
            Me.CheckBox1.Text = "Auto Load Control Set"
            Me.CheckBox2.Text = "Auto DrainControl Set"
            Me.CheckBox3.Text = "Overload Protect"
            Me.CheckBox4.Text = "OverPress Auto Unload"
            Me.EditConfig_1.CName = "Unload Speed"
            Me.EditConfig_2.CName = "TargetPressure"
            Me.EditConfig_3.CName = "UnloadActPress"
            Me.EditConfig_4.CName = "Overload Drop Speed"
            Me.EditConfig_16.CName = "Overload Keep Speed"
            Me.EditConfig_5.CName = "Raise Speed Rate"
            Me.EditConfig_6.CName = "Drop Speed Rate"
            Me.EditConfig_7.CName = "Output Time"
            Me.EditConfig_8.CName = "Rest Time"
            Me.EditConfig_9.CName = "Set Value"
            Me.EditConfig_10.CName = "Return"
            Me.EditConfig_11.CName = "Delay"
            Me.EditConfig_12.CName = "Set Value"
            Me.EditConfig_13.CName = "Return"
            Me.EditConfig_14.CName = "Delay"
            Me.EditConfig_15.CName = "Load Action Speed"
            Me.CheckBox5.Text = "Bypass Value Control"
            Me.EditConfig_17.CName = "Speed"
            Me.EditConfig_18.CName = "Pressure"
            Me.EditConfig_21.CName = "Delay"
            Me.EditConfig_37.CName = "Run Speed"
            Me.CheckBox6.Text = "Startup Auto Load"
            Me.CheckBox7.Text = "HighPressInhibitStart"
            Me.EditConfig_19.CName = "Set Value"
            Me.CheckBox8.Text = "ExtTempLowNoLoad"
            Me.EditConfig_20.CName = "Set Value"
            Me.CheckBox9.Text = "Auto DrainControl Set 2"
            Me.EditConfig_22.CName = "Output Time"
            Me.EditConfig_23.CName = "Rest Time"
            Me.CheckBox10.Text = "Auto DrainControl Set 3"
            Me.EditConfig_24.CName = "Output Time"
            Me.EditConfig_25.CName = "Rest Time"
            Me.CheckBox11.Text = "Control Enable"
            Me.EditConfig_26.CName = "StandbyTim"
            Me.EditConfig_27.CName = "StartPres"
            Me.EditConfig_28.CName = "Delay"
            Me.CheckBox12.Text = "Factor Enable"
            Me.EditConfig_29.CName = "Factor"
            Me.EditConfig_30.CName = "Auto Stop Press"
            Me.Label1.Text = "Pressure Correlate"
            Me.GroupBox13.Text = "ExhaustPress Diff Set"
            Me.EditConfig_31.CName = "Set Value"
            Me.CheckBox13.Text = "Aux.Speed Enable"
            Me.EditConfig_34.CName = "HighPress"
            Me.EditConfig_35.CName = "Corr.Speed"
            Me.EditConfig_33.CName = "LowPress"
            Me.EditConfig_32.CName = "Corr.Speed"
            Me.GroupBox15.Text = "Press.Rise Curve Set"
            Me.Label2.Text = "Press.Rise Curve"
            Me.CheckBox14.Text = "IdleDelay Corre.Temp"
            Me.EditConfig_36.CName = "Temp Set Value"
            Me.Label3.Text = "Sensor Correlate"
            Me.GroupBox17.Text = "Adjust Set"
            Me.Label5.Text = "EngSpeed control"
            Me.Label4.Text = "CapacityAdj.Curve"
            Me.CheckBox15.Text = "Vent Valve"
            Me.EditConfig_38.CName = "Mini Open Press"
            Me.CheckBox16.Text = "WarnLoadUnloadEnable"
            Me.CheckBox17.Text = "StartVentValveEnable"
            Me.EditConfig_39.CName = "Temp Set Value"
            Me.Label6.Text = "Sensor Correlate Set"

        End If
    End Sub

    ''' <summary>
    ''' Each of these handlers makes a panel's fields editable only while its checkbox is checked.
    ''' Disabling a panel keeps the values in its fields, and WriteValue still stores them.
    ''' CheckBox1, CheckBox6 and CheckBox16 have no panel tied to them here.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox2.CheckedChanged
        ' This handler also runs when ReadValue changes CheckBox2, so a stored 1 in Compressor
        ' slot 8 leaves Panel3 enabled after load. CheckedChanged fires only on an actual change.
        ' If Panel3's designer Enabled state disagrees with CheckBox2's designer Checked state and
        ' the stored value matches the designer state, the two stay out of step until the box is
        ' toggled.
        Me.Panel3.Enabled = Me.CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox3.CheckedChanged
        ' CheckBox3's flag is stored in Compressor slot 13, and loading a 1 there enables Panel8
        ' through this handler.
        Me.Panel8.Enabled = Me.CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox4.CheckedChanged
        ' CheckBox4 is stored in Compressor slot 20 and drives Panel1.
        Me.Panel1.Enabled = Me.CheckBox4.Checked
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox5.CheckedChanged
        ' CheckBox5 is stored in Compressor slot 26 and drives Panel4.
        Me.Panel4.Enabled = Me.CheckBox5.Checked
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox7.CheckedChanged
        ' CheckBox7 is stored in slot 30 and drives Panel5. CheckBox6, stored next to it in slot
        ' 29, has no such handler.
        Me.Panel5.Enabled = Me.CheckBox7.Checked
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox8.CheckedChanged
        ' CheckBox8 is stored in slot 32 and drives Panel6.
        Me.Panel6.Enabled = Me.CheckBox8.Checked
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox9.CheckedChanged
        ' CheckBox9 is stored in slot 6 for the second drain valve and drives Panel7.
        Me.Panel7.Enabled = Me.CheckBox9.Checked
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox10.CheckedChanged
        ' CheckBox10 is stored in slot 12 for the third drain valve and drives Panel9. Panel
        ' numbers do not follow checkbox numbers here either.
        Me.Panel9.Enabled = Me.CheckBox10.Checked
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox11.CheckedChanged
        ' CheckBox11 is stored in slot 35 and drives Panel10.
        Me.Panel10.Enabled = Me.CheckBox11.Checked
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox12.CheckedChanged
        ' CheckBox12 is stored in slot 39 and drives Panel11.
        Me.Panel11.Enabled = Me.CheckBox12.Checked
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox13.CheckedChanged
        ' CheckBox13 is stored in slot 43 and drives Panel13.
        Me.Panel13.Enabled = Me.CheckBox13.Checked
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the rise-pressure curve editor is closed, so this handler returns
    ''' only after editing ends.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' A new editor instance is built on each click and released before the handler returns.
        Dim form As New Frm_RisePressCurve
        ' The dialog receives 0 in Tag before it opens, the same value Button2 passes to its own
        ' editor.
        form.Tag = 0
        form.ShowDialog()
        ' A form shown with ShowDialog is hidden, not disposed, when the user closes it, so the
        ' explicit Dispose releases its window and controls.
        form.Close()
        form.Dispose()
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox14.CheckedChanged
        ' CheckBox14's flag is stored in Module slot 14, not in the compressor table, and Panel15
        ' follows it.
        Me.Panel15.Enabled = Me.CheckBox14.Checked
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the curve editor closes. The curve number chosen in ComboBox3 is
    ''' stored separately by WriteValue.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' Like Button1, this handler builds a new editor for each click and disposes it after
        ' ShowDialog returns. Nothing here refreshes ComboBox3 or the other controls afterwards.
        Dim form As New Frm_RDCurve
        form.Tag = 0
        form.ShowDialog()
        form.Close()
        form.Dispose()
    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox15.CheckedChanged
        ' CheckBox15's flag is BigConfig_6000 slot 2, and Panel17 follows it.
        Me.Panel17.Enabled = Me.CheckBox15.Checked
    End Sub

    ''' <summary>
    ''' CheckBox17 governs Panel18. WriteValue stores its related temperature value in Module slot
    ''' 19 and its sensor choice in Module slot 20, whether or not the panel is enabled.
    ''' </summary>
    Private Sub CheckBox17_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox17.CheckedChanged
        ' Loading a 1 from Module slot 18 in ReadValue enables Panel18 through this handler.
        Me.Panel18.Enabled = Me.CheckBox17.Checked
    End Sub


End Class
