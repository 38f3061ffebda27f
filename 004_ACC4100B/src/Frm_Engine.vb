' Shows and edits engine, compressor and protection settings kept in several shared configuration
' tables (BigConfig_Engine, _Module, _Maintenance, _Sensor, _Compressor, _RDPressCurve and
' _EngineKZ). ReadValue copies table entries into the controls, and WriteValue copies the controls
' back with the reverse scaling and flag encoding. Load fills the combo lists, calls Linguister,
' reads the values and then starts a timer that shows one live reading. Each time the form becomes
' enabled, the shared ReadValueFlag decides whether it reads or writes, and closing the form stops
' the timer and then writes. The change handlers keep dependent controls enabled or visible and
' rebuild the percent-to-speed labels from EditConfig_1.
Imports NorleNix.Common
Partial Public Class Frm_Engine
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the start-success criterion code that WriteValue stores in Engine entry 35. It is a
    ''' field, so when both CheckBox2 and CheckBox3 are unchecked, none of the three assignments
    ''' match and the last computed value is written again (0 before any assignment).
    ''' </summary>
    Dim sucessIndex As Byte

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs only when the form changes to enabled, and turning it disabled does nothing. The shared
    ''' ReadValueFlag picks the direction: True reloads every control from the tables, and False
    ''' stores every control into the tables.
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
        ' The timer is stopped before the final write, so no tick updates Label11 while the form
        ' closes. WriteValue then makes sure the edits reach the tables even when the
        ' enable/disable path never ran.
        Timer1.Enabled = False
        WriteValue()
    End Sub

    ''' <summary>
    ''' Combo items go in before ReadValue, because SelectedIndex past the item count throws.
    ''' </summary>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Common_ACC4100.AddComboItem(ComboBox1, ParaSet_ACC4100.EngineType_C, ParaSet_ACC4100.EngineType_TW, ParaSet_ACC4100.EngineType_E)
        Common_ACC4100.AddComboItem(ComboBox3, ParaSet_ACC4100.SpeedSignal_C, ParaSet_ACC4100.SpeedSignal_TW, ParaSet_ACC4100.SpeedSignal_E)
        Common_ACC4100.AddComboItem(ComboBox2, ParaSet_ACC4100.TempProtect_C, ParaSet_ACC4100.TempProtect_TW, ParaSet_ACC4100.TempProtect_E)
        Common_ACC4100.AddComboItem(ComboBox4, ParaSet_ACC4100.CorrelateSensorSet2_C, ParaSet_ACC4100.CorrelateSensorSet2_TW, ParaSet_ACC4100.CorrelateSensorSet2_E)
        ' ComboBox4, ComboBox5 and ComboBox7 get the same item set, so a given index means the
        ' same option in all three.
        Common_ACC4100.AddComboItem(ComboBox5, ParaSet_ACC4100.CorrelateSensorSet2_C, ParaSet_ACC4100.CorrelateSensorSet2_TW, ParaSet_ACC4100.CorrelateSensorSet2_E)
        Common_ACC4100.AddComboItem(ComboBox6, ParaSet_ACC4100.AdjSpeedType4000_C, ParaSet_ACC4100.AdjSpeedType4000_TW, ParaSet_ACC4100.AdjSpeedType4000_E)
        Common_ACC4100.AddComboItem(ComboBox7, ParaSet_ACC4100.CorrelateSensorSet2_C, ParaSet_ACC4100.CorrelateSensorSet2_TW, ParaSet_ACC4100.CorrelateSensorSet2_E)
        Common_ACC4100.AddComboItem(ComboBox8, ParaSet_ACC4100.SensorRanage_C, ParaSet_ACC4100.SensorRanage_TW, ParaSet_ACC4100.SensorRanage_E)
        Call Linguister()
        Call ReadValue()
        ' The timer starts only after the controls hold the stored values.
        Timer1.Enabled = True
    End Sub

    Private Sub ReadValue()

        ' Setting SelectedIndex raises ComboBox1_SelectedIndexChanged, so CheckBox1's enabled
        ' state and CheckBox9's visibility are also set here. A stored value past the item count
        ' throws.
        ComboBox1.SelectedIndex = BigConfig_Engine.ConfigList(0).IndataValue '配置, 发动机类型
        ' Only a stored value of exactly 1 checks the box. Any other value shows unchecked, and
        ' WriteValue then writes it back as 0.
        CheckBox1.Checked = IIf(BigConfig_Engine.ConfigList(41).IndataValue = 1, True, False)  '配置,漏率控制
        CheckBox4.Checked = IIf(BigConfig_Module.ConfigList(8).IndataValue = 1, True, False)  '配置,怠速

        ' The entry holds ten times the shown value, so a stored 15000 shows as 1500, and
        ' WriteValue multiplies by 10 again. NumericUpDown.Value throws if the result is outside
        ' the control's Minimum and Maximum.
        NumericUpDown1.Value = BigConfig_Engine.ConfigList(3).IndataValue / 10 '  配置 发动机额定转速（r/min）
        EditConfig_1.CValue = BigConfig_Engine.ConfigList(4).IndataValue '配置 发动机点火速度r/min
        EditConfig_6.CValue = BigConfig_Engine.ConfigList(56).IndataValue  '配置,预润滑转速(r/min)
        EditConfig_7.CValue = BigConfig_Engine.ConfigList(42).IndataValue  '配置,发动机点火速度/额定转速%,
        ' This assignment raises ComboBox3_SelectedIndexChanged, which switches Panel5 and Panel6
        ' to match the stored choice.
        ComboBox3.SelectedIndex = BigConfig_Engine.ConfigList(1).IndataValue '配置 启动前等待
        ' The entry is kept in hundredths, so a stored 350 shows as 3.5, and WriteValue multiplies
        ' by 100.
        NumericUpDown3.Value = BigConfig_Engine.ConfigList(2).IndataValue / 100 ' 配置 启动前预润滑时间(s)
        NumericUpDown2.Value = BigConfig_Engine.ConfigList(34).IndataValue  'Engine 配置 启动尝试次数
        EditConfig_4.CValue = BigConfig_Engine.ConfigList(37).IndataValue  'Engine 配置 启动成功相对转速%
        EditConfig_5.CValue = BigConfig_Engine.ConfigList(38).IndataValue ' Engine 配置 启动成功绝对转速(r/min)

        CheckBox5.Checked = IIf(BigConfig_Engine.ConfigList(46).IndataValue = 1, True, False) 'Engine 配置 怠速 
        EditConfig_3.CValue = BigConfig_Engine.ConfigList(49).IndataValue  '怠速延时
        EditConfig_2.CValue = BigConfig_Engine.ConfigList(50).IndataValue  '怠速运行时间

        EditConfig_8.CValue = BigConfig_Engine.ConfigList(47).IndataValue  '配置 怠速转速
        EditConfig_9.CValue = BigConfig_Engine.ConfigList(48).IndataValue  '怠速和额定转速之间时间(s)

        EditConfig_10.CValue = BigConfig_Module.ConfigList(28).IndataValue ' 配置 怠速和额定转速之间回差%
        CheckBox6.Checked = IIf(BigConfig_Maintenance.ConfigList(118).IndataValue = 1, True, False) ' Engine  无高压错误码
        ' The edit's enabled state uses the same test as CheckBox6 and is set from the stored flag
        ' at load time.
        EditConfig_11.Enabled = IIf(BigConfig_Maintenance.ConfigList(118).IndataValue = 1, True, False)  '界面设置 无高压错误码
        EditConfig_11.CValue = BigConfig_Maintenance.ConfigList(119).IndataValue  '界面设置   无高压延时判断时间(s)
        CheckBox7.Checked = IIf(BigConfig_Maintenance.ConfigList(114).IndataValue = 1, True, False)  '高速转速设置
        ' Panel4 is enabled or disabled together with CheckBox7, using the stored flag at read
        ' time.
        Panel4.Enabled = IIf(BigConfig_Maintenance.ConfigList(114).IndataValue = 1, True, False)  '高速转速设置
        EditConfig_12.CValue = BigConfig_Maintenance.ConfigList(115).IndataValue  '预警%
        EditConfig_13.CValue = BigConfig_Maintenance.ConfigList(116).IndataValue  '关机%
        EditConfig_14.CValue = BigConfig_Maintenance.ConfigList(117).IndataValue  '延时(s)
        ComboBox2.SelectedIndex = BigConfig_Sensor.ConfigList(369).IndataValue  '传感器类型
        CheckBox8.Checked = IIf(BigConfig_Engine.ConfigList(43).IndataValue = 1, True, False) 'Engine  配置,检测进气温度
        ' The flag is inverted here. A stored 1 shows unchecked and any other value shows checked,
        ' and WriteValue writes 0 for checked and 1 for unchecked, so a stored 1 survives a
        ' read-write round trip.
        CheckBox9.Checked = IIf(BigConfig_Engine.ConfigList(36).IndataValue = 1, False, True) 'Engine  反极性

        '报警设置
        EditConfig_15.CValue = BigConfig_Maintenance.ConfigList(112).IndataValue  'Engine 报警设置,低油压限制速度(r/min)

        CheckBox10.Checked = IIf(BigConfig_Maintenance.ConfigList(110).IndataValue = 1, True, False) '低保护预警 值
        EditConfig_16.CValue = BigConfig_Maintenance.ConfigList(111).IndataValue   'Engine 报警设置,低保护关机值
        CheckBox11.Checked = IIf(BigConfig_Compressor.ConfigList(0).IndataValue = 1, True, False) 'Engine 空压机控制
        EditConfig_21.CValue = BigConfig_Compressor.ConfigList(1).IndataValue ' Engine 启机压力(bar)
        EditConfig_20.CValue = BigConfig_Compressor.ConfigList(2).IndataValue ' Engine 压力下限(bar)
        EditConfig_19.CValue = BigConfig_Compressor.ConfigList(3).IndataValue  'Engine 压力上限 (bar)    
        EditConfig_18.CValue = BigConfig_Compressor.ConfigList(4).IndataValue  '空压机运行时间(s) 
        EditConfig_17.CValue = BigConfig_Compressor.ConfigList(5).IndataValue  '空压机延时时间(s)   
        ComboBox4.SelectedIndex = BigConfig_Maintenance.ConfigList(105).IndataValue ' '08调速泵输出允许方式   
        EditConfig_22.CValue = BigConfig_Engine.ConfigList(57).IndataValue   '低压油压差(bar) 
        CheckBox12.Checked = IIf(BigConfig_Sensor.ConfigList(389).IndataValue = 1, True, False)  'Engine 油压差传感器 
        EditConfig_23.CValue = BigConfig_Sensor.ConfigList(388).IndataValue    'Engine 启动后检测油压差延时(s)

        CheckBox13.Checked = IIf(BigConfig_Compressor.ConfigList(6).IndataValue = 1, True, False) 'Engine 油门延时上升
        EditConfig_24.CValue = BigConfig_Compressor.ConfigList(7).IndataValue
        ComboBox5.SelectedIndex = BigConfig_Compressor.ConfigList(8).IndataValue  'Engine 调速模式

        ' Engine entry 35 is not copied directly. selectCheck turns it into the
        ' CheckBox2/CheckBox3 pair and enables EditConfig_4 and EditConfig_5 to match.
        selectCheck()

        ' Unlike the other flags, this one tests against 0, so any nonzero stored value shows
        ' checked. WriteValue normalises it to 1.
        CheckBox14.Checked = IIf(BigConfig_Compressor.ConfigList(9).IndataValue = 0, False, True) 'Engine 待机停机
        EditConfig_26.CValue = BigConfig_Compressor.ConfigList(10).IndataValue  'Engine 启动转速(%)
        EditConfig_28.CValue = BigConfig_Compressor.ConfigList(11).IndataValue ' Engine 停止转速(%)
        EditConfig_25.CValue = BigConfig_Compressor.ConfigList(12).IndataValue  'Engine 启动延时(s)
        EditConfig_27.CValue = BigConfig_Compressor.ConfigList(13).IndataValue  'Engine 停止延时(s)


        ComboBox6.SelectedIndex = BigConfig_RDPressCurve.ConfigList(48).IndataValue '转速油压输入通道
        CheckBox15.Checked = IIf(BigConfig_Engine.ConfigList(58).IndataValue = 1, True, False) 'Engine 油压低超速停机
        EditConfig_29.CValue = BigConfig_Engine.ConfigList(59).IndataValue   'Engine 关断转速(%)

        CheckBox21.Checked = IIf(BigConfig_EngineKZ.ConfigList(0).IndataValue = 1, True, False) ' Engine 油压传感器控制
        EditConfig_30.CValue = BigConfig_EngineKZ.ConfigList(1).IndataValue  'Engine 关控比例(%)
        EditConfig_40.CValue = BigConfig_EngineKZ.ConfigList(2).IndataValue 'Engine  电流上
        CheckBox16.Checked = IIf(BigConfig_EngineKZ.ConfigList(3).IndataValue = 1, True, False) 'Engine  快速关控
        EditConfig_31.CValue = BigConfig_EngineKZ.ConfigList(4).IndataValue  ' Engine 关断采样次数
        EditConfig_32.CValue = BigConfig_EngineKZ.ConfigList(5).IndataValue  'Engine 阀关闭后采样时间(s）

        CheckBox17.Checked = IIf(BigConfig_EngineKZ.ConfigList(6).IndataValue = 1, True, False)  '排放控制功能设置 
        EditConfig_33.CValue = BigConfig_EngineKZ.ConfigList(7).IndataValue  'Engine 阀开启延时(s)
        EditConfig_34.CValue = BigConfig_EngineKZ.ConfigList(8).IndataValue  'Engine 关比例(%)

        CheckBox18.Checked = IIf(BigConfig_EngineKZ.ConfigList(9).IndataValue = 1, True, False) 'Engine  告警保护

        EditConfig_35.CValue = BigConfig_EngineKZ.ConfigList(10).IndataValue ' Engine 高油温延时（s）

        CheckBox19.Checked = IIf(BigConfig_EngineKZ.ConfigList(11).IndataValue = 1, True, False) ' Engine  限速保护
        EditConfig_36.CValue = BigConfig_EngineKZ.ConfigList(12).IndataValue  'Engine 低转速保护速度（r/min）

        CheckBox20.Checked = IIf(BigConfig_EngineKZ.ConfigList(13).IndataValue = 1, True, False)  ' Engine 回油过滤器,41延时（S）42延时（S）
        EditConfig_39.CValue = BigConfig_EngineKZ.ConfigList(14).IndataValue  'Engine 关控比例(%)
        EditConfig_38.CValue = BigConfig_EngineKZ.ConfigList(15).IndataValue  'Engine  极性
        EditConfig_37.CValue = BigConfig_EngineKZ.ConfigList(16).IndataValue   'Engine 关断采样次数
        ComboBox8.SelectedIndex = BigConfig_EngineKZ.ConfigList(17).IndataValue 'Engine 关断极性
        ComboBox7.SelectedIndex = BigConfig_EngineKZ.ConfigList(18).IndataValue  'Engine 调速泵输出允许方式

    End Sub
    ''' <summary>
    ''' Mirrors ReadValue entry for entry, reversing the scaling on entries 3 and 2 and writing
    ''' every checkbox flag as 1 or 0. It also writes Engine entry 35 from the CheckBox2/CheckBox3
    ''' pair.
    ''' </summary>
    Private Sub WriteValue()

        BigConfig_Engine.ConfigList(0).IndataValue = ComboBox1.SelectedIndex '配置, 发动机类型
        BigConfig_Engine.ConfigList(41).IndataValue = IIf(CheckBox1.Checked, 1, 0)  '配置,漏率控制
        BigConfig_Module.ConfigList(8).IndataValue = IIf(CheckBox4.Checked, 1, 0)  '配置,怠速

        ' NumericUpDown.Value is a Decimal, so a shown 1500 is stored as 15000, the reverse of the
        ' divide by 10 in ReadValue.
        BigConfig_Engine.ConfigList(3).IndataValue = NumericUpDown1.Value * 10 '  配置 发动机额定转速（r/min）
        BigConfig_Engine.ConfigList(4).IndataValue = EditConfig_1.CValue '配置 发动机点火速度r/min
        BigConfig_Engine.ConfigList(56).IndataValue = EditConfig_6.CValue  '配置,预润滑转速(r/min)
        BigConfig_Engine.ConfigList(42).IndataValue = EditConfig_7.CValue  '配置,发动机点火速度/额定转速%,
        BigConfig_Engine.ConfigList(1).IndataValue = ComboBox3.SelectedIndex '配置 启动前等待
        ' A shown 3.5 is stored as 350, the reverse of the divide by 100 in ReadValue.
        BigConfig_Engine.ConfigList(2).IndataValue = NumericUpDown3.Value * 100 ' 配置 启动前预润滑时间(s)
        BigConfig_Engine.ConfigList(34).IndataValue = NumericUpDown2.Value  'Engine 配置 启动尝试次数
        BigConfig_Engine.ConfigList(37).IndataValue = EditConfig_4.CValue  'Engine 配置 启动成功相对转速%
        BigConfig_Engine.ConfigList(38).IndataValue = EditConfig_5.CValue ' Engine 配置 启动成功绝对转速(r/min)

        ' Encodes the pair as 0 when only CheckBox2 is checked, 1 when only CheckBox3 is checked
        ' and 2 when both are checked, which is the same code selectCheck decodes.
        If CheckBox2.Checked = True And CheckBox3.Checked = False Then sucessIndex = 0
        If CheckBox2.Checked = False And CheckBox3.Checked = True Then sucessIndex = 1
        If CheckBox2.Checked = True And CheckBox3.Checked = True Then sucessIndex = 2

        BigConfig_Engine.ConfigList(35).IndataValue = sucessIndex

        BigConfig_Engine.ConfigList(46).IndataValue = IIf(CheckBox5.Checked, 1, 0) 'Engine 配置 怠速 
        BigConfig_Engine.ConfigList(49).IndataValue = EditConfig_3.CValue  '怠速延时
        BigConfig_Engine.ConfigList(50).IndataValue = EditConfig_2.CValue  '怠速运行时间

        BigConfig_Engine.ConfigList(47).IndataValue = EditConfig_8.CValue  '配置 怠速转速
        BigConfig_Engine.ConfigList(48).IndataValue = EditConfig_9.CValue  '怠速和额定转速之间时间(s)

        BigConfig_Module.ConfigList(28).IndataValue = EditConfig_10.CValue ' 配置 怠速和额定转速之间回差%
        BigConfig_Maintenance.ConfigList(118).IndataValue = IIf(CheckBox6.Checked, 1, 0) ' Engine  无高压错误码
        BigConfig_Maintenance.ConfigList(119).IndataValue = EditConfig_11.CValue  '界面设置   无高压延时判断时间(s)
        BigConfig_Maintenance.ConfigList(114).IndataValue = IIf(CheckBox7.Checked, 1, 0)  '高速转速设置
        BigConfig_Maintenance.ConfigList(115).IndataValue = EditConfig_12.CValue  '预警%
        BigConfig_Maintenance.ConfigList(116).IndataValue = EditConfig_13.CValue  '关机%
        BigConfig_Maintenance.ConfigList(117).IndataValue = EditConfig_14.CValue  '延时(s)
        BigConfig_Sensor.ConfigList(369).IndataValue = ComboBox2.SelectedIndex  '传感器类型
        BigConfig_Engine.ConfigList(43).IndataValue = IIf(CheckBox8.Checked, 1, 0) 'Engine  配置,检测进气温度
        ' The inverted encoding matches ReadValue: checked writes 0 and unchecked writes 1.
        BigConfig_Engine.ConfigList(36).IndataValue = IIf(CheckBox9.Checked, 0, 1) 'Engine  反极性
        '报警设置
        BigConfig_Maintenance.ConfigList(112).IndataValue = EditConfig_15.CValue  'Engine 报警设置,低油压限制速度(r/min)

        BigConfig_Maintenance.ConfigList(110).IndataValue = IIf(CheckBox10.Checked, 1, 0) '低保护预警 值
        BigConfig_Maintenance.ConfigList(111).IndataValue = EditConfig_16.CValue   'Engine 报警设置,低保护关机值
        BigConfig_Compressor.ConfigList(0).IndataValue = IIf(CheckBox11.Checked, 1, 0) 'Engine 空压机控制
        BigConfig_Compressor.ConfigList(1).IndataValue = EditConfig_21.CValue ' Engine 启机压力(bar)
        BigConfig_Compressor.ConfigList(2).IndataValue = EditConfig_20.CValue ' Engine 压力下限(bar)
        BigConfig_Compressor.ConfigList(3).IndataValue = EditConfig_19.CValue  'Engine 压力上限 (bar)    
        BigConfig_Compressor.ConfigList(4).IndataValue = EditConfig_18.CValue  '空压机运行时间(s) 
        BigConfig_Compressor.ConfigList(5).IndataValue = EditConfig_17.CValue  '空压机延时时间(s)   
        BigConfig_Maintenance.ConfigList(105).IndataValue = ComboBox4.SelectedIndex ' '08调速泵输出允许方式   
        BigConfig_Engine.ConfigList(57).IndataValue = EditConfig_22.CValue   '低压油压差(bar) 
        BigConfig_Sensor.ConfigList(389).IndataValue = IIf(CheckBox12.Checked, 1, 0)  'Engine 油压差传感器 
        BigConfig_Sensor.ConfigList(388).IndataValue = EditConfig_23.CValue    'Engine 启动后检测油压差延时(s)

        BigConfig_Compressor.ConfigList(6).IndataValue = IIf(CheckBox13.Checked, 1, 0) 'Engine 油门延时上升
        ' Same index as ReadValue's EditConfig_24 line, so the pairing stays symmetric.
        BigConfig_Compressor.ConfigList(7).IndataValue = EditConfig_24.CValue
        BigConfig_Compressor.ConfigList(8).IndataValue = ComboBox5.SelectedIndex  'Engine 调速模式
        BigConfig_Compressor.ConfigList(9).IndataValue = IIf(CheckBox14.Checked, 1, 0) 'Engine 待机停机
        BigConfig_Compressor.ConfigList(10).IndataValue = EditConfig_26.CValue  'Engine 启动转速(%)
        BigConfig_Compressor.ConfigList(11).IndataValue = EditConfig_28.CValue ' Engine 停止转速(%)
        BigConfig_Compressor.ConfigList(12).IndataValue = EditConfig_25.CValue  'Engine 启动延时(s)
        BigConfig_Compressor.ConfigList(13).IndataValue = EditConfig_27.CValue  'Engine 停止延时(s)


        BigConfig_RDPressCurve.ConfigList(48).IndataValue = ComboBox6.SelectedIndex '转速油压输入通道
        BigConfig_Engine.ConfigList(58).IndataValue = IIf(CheckBox15.Checked, 1, 0) 'Engine 油压低超速停机
        BigConfig_Engine.ConfigList(59).IndataValue = EditConfig_29.CValue   'Engine 关断转速(%)

        BigConfig_EngineKZ.ConfigList(0).IndataValue = IIf(CheckBox21.Checked, 1, 0) ' Engine 油压传感器控制
        BigConfig_EngineKZ.ConfigList(1).IndataValue = EditConfig_30.CValue  'Engine 关控比例(%)
        BigConfig_EngineKZ.ConfigList(2).IndataValue = EditConfig_40.CValue 'Engine  电流上
        BigConfig_EngineKZ.ConfigList(3).IndataValue = IIf(CheckBox16.Checked, 1, 0) 'Engine  快速关控
        BigConfig_EngineKZ.ConfigList(4).IndataValue = EditConfig_31.CValue  ' Engine 关断采样次数
        BigConfig_EngineKZ.ConfigList(5).IndataValue = EditConfig_32.CValue  'Engine 阀关闭后采样时间(s）

        BigConfig_EngineKZ.ConfigList(6).IndataValue = IIf(CheckBox17.Checked, 1, 0)  '排放控制功能设置 
        BigConfig_EngineKZ.ConfigList(7).IndataValue = EditConfig_33.CValue  'Engine 阀开启延时(s)
        BigConfig_EngineKZ.ConfigList(8).IndataValue = EditConfig_34.CValue  'Engine 关比例(%)

        BigConfig_EngineKZ.ConfigList(9).IndataValue = IIf(CheckBox18.Checked, 1, 0) 'Engine  告警保护

        BigConfig_EngineKZ.ConfigList(10).IndataValue = EditConfig_35.CValue ' Engine 高油温延时（s）

        BigConfig_EngineKZ.ConfigList(11).IndataValue = IIf(CheckBox19.Checked, 1, 0) ' Engine  限速保护
        BigConfig_EngineKZ.ConfigList(12).IndataValue = EditConfig_36.CValue  'Engine 低转速保护速度（r/min）

        BigConfig_EngineKZ.ConfigList(13).IndataValue = IIf(CheckBox20.Checked, 1, 0)  ' Engine 回油过滤器,41延时（S）42延时（S）
        BigConfig_EngineKZ.ConfigList(14).IndataValue = EditConfig_39.CValue  'Engine 关控比例(%)
        BigConfig_EngineKZ.ConfigList(15).IndataValue = EditConfig_38.CValue  'Engine  极性
        BigConfig_EngineKZ.ConfigList(16).IndataValue = EditConfig_37.CValue   'Engine 关断采样次数
        BigConfig_EngineKZ.ConfigList(17).IndataValue = ComboBox8.SelectedIndex 'Engine 关断极性
        BigConfig_EngineKZ.ConfigList(18).IndataValue = ComboBox7.SelectedIndex  'Engine 调速泵输出允许方式

    End Sub
    ''' <summary>
    ''' Turns Engine entry 35 into the two start-success checkboxes, after Val converts it to a
    ''' number. A value outside 0 to 2 matches no case and leaves both boxes as they were. The two
    ''' edits are then enabled from whatever the boxes show.
    ''' </summary>
    Private Sub selectCheck()
        Select Case Val(BigConfig_Engine.ConfigList(35).IndataValue)  'Engine 启动成功基本设为 启动成功相对转速%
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
        EditConfig_4.Enabled = CheckBox2.Checked
        EditConfig_5.Enabled = CheckBox3.Checked
    End Sub
    ''' <summary>
    ''' Runs both on user selection and when ReadValue sets the index. Index 0 disables CheckBox1,
    ''' and only index 39 makes CheckBox9 visible. The stored CheckBox9 flag is still read and
    ''' written while the box is hidden.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex = 0 Then
            CheckBox1.Enabled = False
        Else
            CheckBox1.Enabled = True
        End If
        If ComboBox1.SelectedIndex = 39 Then
            CheckBox9.Visible = True
        Else
            CheckBox9.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Indexes 0 and 1 enable one panel and disable the other. Any other index leaves both panels
    ''' as they were.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.SelectedIndex = 0 Then
            Panel5.Enabled = False
            Panel6.Enabled = True
        ElseIf ComboBox3.SelectedIndex = 1 Then
            Panel5.Enabled = True
            Panel6.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' While either communication error flag is set, the label shows dashes instead of a stale
    ''' reading. Otherwise it shows element 5 of RealTimeData on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If ComData_Err Or Com_Err Then
            Label11.Text = "- - -"
            Exit Sub
        End If
        Label11.Text = RealTimeData(5)

    End Sub

    Private Sub EditConfig_4_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        ' Builds the display text from the percentage and EditConfig_1's speed. For example, with
        ' EditConfig_1 at 1500 and this value at 80, it shows "80%(1200r/min)". CLng rounds the
        ' product, with halves going to the even number.
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_4.CValue / 100) & "r/min)"
    End Sub

    ''' <summary>
    ''' A change to the base speed changes every derived speed, so all four percentage labels are
    ''' rebuilt here. The same formula also appears in each percentage's own handler, so a format
    ''' change has to be made in all five places.
    ''' </summary>
    Private Sub EditConfig_1_myTrackBar1_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_4.CValue / 100) & "r/min)"
        EditConfig_6.CView = EditConfig_6.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_6.CValue / 100) & "r/min)"
        EditConfig_7.CView = EditConfig_7.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_7.CValue / 100) & "r/min)"
        EditConfig_10.CView = EditConfig_10.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_10.CValue / 100) & "r/min)"
    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        EditConfig_6.CView = EditConfig_6.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_6.CValue / 100) & "r/min)"
    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_7.CView = EditConfig_7.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_7.CValue / 100) & "r/min)"
    End Sub

    Private Sub EditConfig_10_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        EditConfig_10.CView = EditConfig_10.CValue & "%(" & CLng(EditConfig_1.CValue * EditConfig_10.CValue / 100) & "r/min)"
    End Sub

    ''' <summary>
    ''' The checkbox has already toggled when Click fires. If CheckBox3 is unchecked, CheckBox2 is
    ''' forced back on, so a click can never leave both unchecked and WriteValue always has a case
    ''' to encode. The related edit is then enabled to match.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If CheckBox3.Checked = False Then
            CheckBox2.Checked = True
        End If
        EditConfig_4.Enabled = CheckBox2.Checked
    End Sub
 
    ''' <summary>
    ''' This is the mirror of CheckBox2_Click. CheckBox3 is forced back on while CheckBox2 is
    ''' unchecked, and EditConfig_5 follows CheckBox3.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If CheckBox2.Checked = False Then
            CheckBox3.Checked = True
        End If
        EditConfig_5.Enabled = CheckBox3.Checked
    End Sub
 
End Class
