' Sets the engine-settings form's captions for the chosen language and wires its interactive
' behaviour. The WithEvents fields expose the form's controls so the Handles clauses below can
' attach to them. Linguister writes every caption from Common.Language. Each CheckedChanged
' handler copies one check box's state onto the Enabled property of the inputs, labels, combo box
' or panel it governs. One shared handler redraws pressure fields in four units whenever their
' value changes, and a button opens a Frm_RDCurve dialog modally and disposes it afterwards.
Imports System.Windows.Forms
Imports NorleNix

Partial Public Class Frm_Engine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring the controls WithEvents is what lets the Handles clauses in this file subscribe to
    ''' CheckedChanged, CValueChange, MouseEnter and Click; removing WithEvents from a field breaks
    ''' every handler that names it.
    ''' </summary>
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each EditConfig_ field is used through CName (its caption, set by Linguister), CValue, CView
    ''' and Enabled. The numeric suffixes do not follow the grouping: for example, EditConfig_30
    ''' pairs with EditConfig_40 under CheckBox21. To find a field, trace which check box or handler
    ''' refers to it.
    ''' </summary>
    Friend WithEvents EditConfig_1 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_4 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_5 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_6 As NorleNix.EditConfig_
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_3 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_2 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_8 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_9 As NorleNix.EditConfig_
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_7 As NorleNix.EditConfig_
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_10 As NorleNix.EditConfig_
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Each panel is switched as a unit by one check box: Panel4 by CheckBox7, Panel8 by
    ''' CheckBox11, Panel9 by CheckBox14, and Panel10 to Panel13 by CheckBox21, 16, 17 and 20.
    ''' Enabled on a panel cascades to all of its child controls, so inputs placed inside one are
    ''' governed without being named in code.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_11 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_12 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_13 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_14 As NorleNix.EditConfig_
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_15 As NorleNix.EditConfig_
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_16 As NorleNix.EditConfig_
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_17 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_18 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_19 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_20 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_21 As NorleNix.EditConfig_
    ''' <summary>
    ''' ComboBox4 is enabled together with CheckBox10, and ComboBox5 together with CheckBox13. Each
    ''' sits beside a label captioned as a sensor link.
    ''' </summary>
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_22 As NorleNix.EditConfig_
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_23 As NorleNix.EditConfig_
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_24 As NorleNix.EditConfig_
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_27 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_25 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_26 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_28 As NorleNix.EditConfig_
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_29 As NorleNix.EditConfig_
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_37 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_38 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_39 As NorleNix.EditConfig_
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_36 As NorleNix.EditConfig_
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_35 As NorleNix.EditConfig_
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_33 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_34 As NorleNix.EditConfig_
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_31 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_32 As NorleNix.EditConfig_
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_30 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_40 As NorleNix.EditConfig_

    ''' <summary>
    ''' 窗体元素多语言显示的文字设置
    ''' </summary>
    Private Sub Linguister()
        ' Only the two Chinese enum values are tested explicitly, and any other value of
        ' Common.Language falls through to the English branch. The three branches set the same
        ' controls, and they must stay that way. A control left out of one branch keeps whatever
        ' caption it had before, from the designer or an earlier call.
        If Common.Language = Common._Language.简体中文 Then
            Me.GroupBox1.Text = "发动机选项"
            Me.CheckBox1.Text = "ECU报警停机使能"
            Me.Label1.Text = "发动机类型"
            Me.Label2.Text = "发动机齿数"
            ' EditConfig_ inputs get their caption through CName, while plain labels, group boxes
            ' and check boxes use Text.
            Me.EditConfig_1.CName = "额定转速"
            Me.EditConfig_6.CName = "发动机怠速设置"
            Me.EditConfig_7.CName = "发动机卸荷转速"
            Me.GroupBox2.Text = "起动"
            Me.Label3.Text = "起动次数"
            Me.Label4.Text = "(1-10)次"
            Me.GroupBox3.Text = "起动成功条件内容"
            Me.EditConfig_4.CName = "转速"
            Me.EditConfig_5.CName = "油压"
            Me.GroupBox4.Text = "空压机设置"
            Me.Label6.Text = "速度信号来源"
            Me.Label7.Text = "W/L变比"
            Me.Label10.Text = "W/L频率"


            ' GroupBox7 and GroupBox17 receive the same Chinese caption, so only their position on
            ' the form tells them apart to a Chinese-language user.
            Me.GroupBox7.Text = "调速设置"
            Me.CheckBox5.Text = "加载阀自动控制使能"
            Me.EditConfig_3.CName = "额定压力"
            Me.EditConfig_2.CName = "卸荷动作压力"
            Me.EditConfig_8.CName = "升速速率"
            Me.EditConfig_9.CName = "降速速率"
            Me.CheckBox4.Text = "越控模式使能"
            Me.EditConfig_10.CName = "带载转速"
            Me.CheckBox6.Text = "预热关联温度"
            Me.EditConfig_11.CName = "设置值"
            Me.CheckBox7.Text = "超压自动卸载"
            Me.EditConfig_12.CName = "设置值"
            Me.EditConfig_13.CName = "返回值"
            Me.EditConfig_14.CName = "延时值"

            Me.Label5.Text = "排气温度保护范围"
            Me.CheckBox8.Text = "开机自动加载使能"
            Me.Label9.Text = "传感器关联"
            Me.CheckBox9.Text = "报警使能"
            Me.EditConfig_15.CName = "固定怠速设置"
            Me.CheckBox10.Text = "开机怠速延时关联温度"
            Me.EditConfig_16.CName = "设置值"
            Me.CheckBox11.Text = "负载率过高保护"
            Me.EditConfig_21.CName = "设置值"
            Me.EditConfig_20.CName = "返回值"
            Me.EditConfig_19.CName = "延时值"
            Me.EditConfig_18.CName = "负载率过高降速速率"
            Me.EditConfig_17.CName = "负载率过高维持转速"
            Me.EditConfig_22.CName = "ECU源地址"
            Me.CheckBox12.Text = "停机检测压力"
            Me.EditConfig_23.CName = "压力值"
            Me.CheckBox13.Text = "空气预热"
            Me.EditConfig_24.CName = "设置值"
            Me.Label12.Text = "传感器关联"
            Me.CheckBox14.Text = "旁通阀"
            Me.EditConfig_26.CName = "转速"
            Me.EditConfig_28.CName = "压力"
            Me.EditConfig_25.CName = "延时"
            Me.EditConfig_27.CName = "运行转速"
            Me.GroupBox17.Text = "调速设置"
            Me.Label13.Text = "发动机调速选择"
            Me.Label14.Text = "容调曲线"
            Me.CheckBox15.Text = "排气压力高禁止开机"
            Me.EditConfig_29.CName = "压力值"

            ' The three drain-valve blocks each pair an output time with an interval time. The
            ' first block pairs EditConfig_30 with EditConfig_40, not with EditConfig_31, which
            ' belongs to the second block.
            Me.CheckBox21.Text = "自动排水阀控制"
            Me.EditConfig_30.CName = "输出时间"
            Me.EditConfig_40.CName = "间隔时间"
            Me.CheckBox16.Text = "自动排水阀2控制"
            Me.EditConfig_31.CName = "输出时间"
            Me.EditConfig_32.CName = "间隔时间"
            Me.CheckBox17.Text = "自动排水阀3控制"
            Me.EditConfig_33.CName = "输出时间"
            Me.EditConfig_34.CName = "间隔时间"

            Me.CheckBox18.Text = "发动机水温低禁止加载"
            Me.EditConfig_35.CName = "设置值"
            Me.CheckBox19.Text = "排气温度低禁止加载"
            Me.EditConfig_36.CName = "设置值"
            Me.CheckBox20.Text = "智能水套预热"
            Me.EditConfig_39.CName = "打开"
            Me.EditConfig_38.CName = "关闭"
            Me.EditConfig_37.CName = "最长打开时间"
            Me.Label16.Text = "范围"
            Me.Label15.Text = "水套预热关联设置"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "發動機選項"
            Me.CheckBox1.Text = "ECU報警停機使能"
            Me.Label1.Text = "發動機類型"
            Me.Label2.Text = "發動機齒數"
            Me.EditConfig_1.CName = "額定轉速"
            Me.EditConfig_6.CName = "發動機怠速設置"
            Me.EditConfig_7.CName = "發動機卸荷轉速"
            Me.GroupBox2.Text = "起動"
            Me.Label3.Text = "起動次數"
            Me.Label4.Text = "(1-10)次"
            Me.GroupBox3.Text = "起動成功條件內容"
            Me.EditConfig_4.CName = "轉速"
            Me.EditConfig_5.CName = "油壓"
            Me.GroupBox4.Text = "空壓機設置"
            Me.Label6.Text = "速度信號來源"
            Me.Label7.Text = "W/L變比"
            Me.Label10.Text = "W/L頻率"


            Me.GroupBox7.Text = "調速設置"
            Me.CheckBox5.Text = "加載閥自動控制使能"
            Me.EditConfig_3.CName = "額定壓力"
            Me.EditConfig_2.CName = "卸荷動作壓力"
            Me.EditConfig_8.CName = "升速速率"
            Me.EditConfig_9.CName = "降速速率"
            Me.CheckBox4.Text = "越控模式使能"
            Me.EditConfig_10.CName = "帶載轉速"
            Me.CheckBox6.Text = "預熱關聯溫度"
            Me.EditConfig_11.CName = "設置值"
            Me.CheckBox7.Text = "超壓自動卸載"
            Me.EditConfig_12.CName = "設置值"
            Me.EditConfig_13.CName = "返回值"
            Me.EditConfig_14.CName = "延時值"

            Me.Label5.Text = "排氣溫度保護範圍"
            Me.CheckBox8.Text = "開機自動加載使能"
            Me.Label9.Text = "傳感器關聯"
            Me.CheckBox9.Text = "報警使能"
            Me.EditConfig_15.CName = "固定怠速設置"
            Me.CheckBox10.Text = "開機怠速延時關聯溫度"
            Me.EditConfig_16.CName = "設置值"
            Me.CheckBox11.Text = "負載率過高保護"
            Me.EditConfig_21.CName = "設置值"
            Me.EditConfig_20.CName = "返回值"
            Me.EditConfig_19.CName = "延時值"
            Me.EditConfig_18.CName = "負載率過高降速速率"
            Me.EditConfig_17.CName = "負載率過高維持轉速"
            Me.EditConfig_22.CName = "ECU源地址"
            Me.CheckBox12.Text = "停機檢測壓力"
            Me.EditConfig_23.CName = "壓力值"
            Me.CheckBox13.Text = "空氣預熱"
            Me.EditConfig_24.CName = "設置值"
            Me.Label12.Text = "傳感器關聯"
            Me.CheckBox14.Text = "旁通閥"
            Me.EditConfig_26.CName = "轉速"
            Me.EditConfig_28.CName = "壓力"
            Me.EditConfig_25.CName = "延時"
            Me.EditConfig_27.CName = "運行轉速"
            Me.GroupBox17.Text = "調速設置"
            Me.Label13.Text = "發動機調速選擇"
            Me.Label14.Text = "容調曲線"
            Me.CheckBox15.Text = "排氣壓力高禁止開機"
            Me.EditConfig_29.CName = "壓力值"

            Me.CheckBox21.Text = "自動排水閥控制"
            Me.EditConfig_30.CName = "輸出時間"
            Me.EditConfig_40.CName = "間隔時間"
            Me.CheckBox16.Text = "自動排水閥2控制"
            Me.EditConfig_31.CName = "輸出時間"
            Me.EditConfig_32.CName = "間隔時間"
            Me.CheckBox17.Text = "自動排水閥3控制"
            Me.EditConfig_33.CName = "輸出時間"
            Me.EditConfig_34.CName = "間隔時間"

            Me.CheckBox18.Text = "發動機水溫低禁止加載"
            Me.EditConfig_35.CName = "設置值"
            Me.CheckBox19.Text = "排氣溫度低禁止加載"
            Me.EditConfig_36.CName = "設置值"
            Me.CheckBox20.Text = "智能水套預熱"
            Me.EditConfig_39.CName = "打開"
            Me.EditConfig_38.CName = "關閉"
            Me.EditConfig_37.CName = "最長打開時間"
            Me.Label16.Text = "範圍"
            Me.Label15.Text = "水套預熱關聯設置"
        Else
            Me.GroupBox1.Text = "Engine Options"
            Me.CheckBox1.Text = "Enable ECU Shutdown"
            Me.Label1.Text = "Engine Type"
            Me.Label2.Text = "Flywheel Teeth"
            Me.EditConfig_1.CName = "Rated Speed"
            Me.EditConfig_6.CName = "Engine Idle"
            Me.EditConfig_7.CName = "EngineUnloadSpeed"
            Me.GroupBox2.Text = "Cranking"
            Me.Label3.Text = "Start Attempts"
            Me.Label4.Text = "(1-10)times"
            Me.GroupBox3.Text = "Crank Disconnect Conditions"
            Me.EditConfig_4.CName = "Speed"
            Me.EditConfig_5.CName = "Oil Pressure"
            Me.GroupBox4.Text = "Air Compressor"
            Me.Label6.Text = "Source Of Speed Signal"
            Me.Label7.Text = "W/L Ratio"
            Me.Label10.Text = "W/L Frequency"


            Me.GroupBox7.Text = "Adjust Speed Set"
            Me.CheckBox5.Text = "Auto Load Control Enable"
            Me.EditConfig_3.CName = "Rated Pressure"
            Me.EditConfig_2.CName = "UnloadActPress"
            Me.EditConfig_8.CName = "Raise Speed Rate"
            Me.EditConfig_9.CName = "Drop Speed Rate"
            Me.CheckBox4.Text = "Override Mode Enable"
            Me.EditConfig_10.CName = "Load Speed"
            Me.CheckBox6.Text = "PreHeatLinkTemp"
            Me.EditConfig_11.CName = "Set Value"
            Me.CheckBox7.Text = "OverPressUnloading"
            Me.EditConfig_12.CName = "Set Value"
            Me.EditConfig_13.CName = "Return"
            Me.EditConfig_14.CName = "Delay"
            Me.Label5.Text = "DischargeTemp Protect"
            Me.CheckBox8.Text = "Startup Auto Load"
            Me.Label9.Text = "Sensor Correlate"
            Me.CheckBox9.Text = "Alarm Enable"
            Me.EditConfig_15.CName = "Fixed Idle Speed"
            Me.CheckBox10.Text = "IdleDelay Corre.Temp"
            Me.EditConfig_16.CName = "Set Value"
            Me.CheckBox11.Text = "Overload Protect"
            Me.EditConfig_21.CName = "Set Value"
            Me.EditConfig_20.CName = "Return"
            Me.EditConfig_19.CName = "Delay"
            Me.EditConfig_18.CName = "Overload Drop Speed"
            Me.EditConfig_17.CName = "Overload Keep Speed"
            Me.EditConfig_22.CName = "ECU Source Addr"
            Me.CheckBox12.Text = "Downtime Press Detect"
            Me.EditConfig_23.CName = "Set Value"
            Me.CheckBox13.Text = "Air Preheat"
            Me.EditConfig_24.CName = "Set Value"
            Me.Label12.Text = "Sensor Correlate"
            Me.CheckBox14.Text = "Bypass Value Control"
            Me.EditConfig_26.CName = "Speed"
            Me.EditConfig_28.CName = "Pressure "
            Me.EditConfig_25.CName = "Delay"
            Me.EditConfig_27.CName = "Run Speed"
            Me.GroupBox17.Text = "Adjust Set"
            Me.Label13.Text = "EngSpeed control"
            Me.Label14.Text = "CapacityAdj.Curve"
            Me.CheckBox15.Text = "High Press Inhibit Start"
            Me.EditConfig_29.CName = "Set Value"

            Me.CheckBox21.Text = "Auto DrainControl Set"
            Me.EditConfig_30.CName = "Output Time"
            Me.EditConfig_40.CName = "Rest Time"
            Me.CheckBox16.Text = "Auto DrainControl Set 2"
            Me.EditConfig_31.CName = "Output Time"
            Me.EditConfig_32.CName = "Rest Time"
            Me.CheckBox17.Text = "Auto DrainControl Set 3"
            Me.EditConfig_33.CName = "Output Time"
            Me.EditConfig_34.CName = "Rest Time"

            Me.CheckBox18.Text = "WaterUnderInhibitLoad"
            Me.EditConfig_35.CName = "Set Value"
            Me.CheckBox19.Text = "LowTempInhibitLoad"
            Me.EditConfig_36.CName = "Set Value"
            Me.CheckBox20.Text = "Smart Water Preheat"
            Me.EditConfig_39.CName = "Open"
            Me.EditConfig_38.CName = "Close"
            Me.EditConfig_37.CName = "Max On Time"
            Me.Label16.Text = "Arming"
            Me.Label15.Text = "Water Preheat Corr"
        End If
    End Sub


    ''' <summary>
    ''' CheckBox6 governs a single input. As with every CheckedChanged handler here, it runs only
    ''' when Checked actually changes. A dependent control whose box is never toggled keeps the
    ''' Enabled state it was given elsewhere.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Me.EditConfig_11.Enabled = Me.CheckBox6.Checked
    End Sub

    ''' <summary>
    ''' Disabling Panel4 greys out everything inside it in one step, rather than switching each
    ''' input separately.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        Me.Panel4.Enabled = Me.CheckBox7.Checked
    End Sub

    ''' <summary>
    ''' Whenever the pointer enters the form's own surface, keyboard focus moves to CheckBox5. The
    ''' control that held focus therefore raises its focus-leaving events without the user clicking
    ''' elsewhere.
    ''' </summary>
    Private Sub Frm_Engine_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.CheckBox5.Focus()
    End Sub

    ''' <summary>
    ''' One check box enables three controls here: the EditConfig_16 input, Label9 and ComboBox4.
    ''' All three are driven from the same Checked value, so they are always enabled or disabled
    ''' together.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        Me.EditConfig_16.Enabled = Me.CheckBox10.Checked
        Me.Label9.Enabled = Me.CheckBox10.Checked
        Me.ComboBox4.Enabled = Me.CheckBox10.Checked
    End Sub

    ''' <summary>
    ''' A single handler serves six pressure inputs: EditConfig_2, 3, 5, 23, 28 and 29. It recovers
    ''' the input from sender with CType, which throws if sender is anything other than an
    ''' EditConfig_. The handler rewrites only CView and leaves CValue untouched.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange, EditConfig_3.CValueChange, EditConfig_5.CValueChange, EditConfig_23.CValueChange, EditConfig_28.CValueChange, EditConfig_29.CValueChange
        Dim x As EditConfig_ = CType(sender, EditConfig_)
        ' CValue is taken as kPa and converted as kPa times 0.145 for psi, divided by 100 for bar
        ' and divided by 1000 for MPa. The format "0.0#" shows one or two decimals. For example,
        ' 800 gives "800kPa(116.0psi,8.0bar,0.8MPa)" and 1250 gives
        ' "1250kPa(181.25psi,12.5bar,1.25MPa)".
        x.CView = CStr(x.CValue) & "kPa(" & Format(x.CValue * 0.145, "0.0#") & "psi," & Format(x.CValue / 100.0, "0.0#") & "bar," & Format(x.CValue / 1000.0, "0.0#") & "MPa)"
    End Sub

    ''' <summary>
    ''' Panel8 holds the overload-protection group, so one check box turns the whole group on or
    ''' off.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        Me.Panel8.Enabled = Me.CheckBox11.Checked
    End Sub

    ''' <summary>
    ''' The pressure value for the shutdown pressure check can be edited only while CheckBox12 is
    ''' ticked.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        Me.EditConfig_23.Enabled = Me.CheckBox12.Checked
    End Sub

    ''' <summary>
    ''' As with CheckBox10, the input, its sensor label and ComboBox5 follow one check box together.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        Me.EditConfig_24.Enabled = Me.CheckBox13.Checked
        Me.Label12.Enabled = Me.CheckBox13.Checked
        Me.ComboBox5.Enabled = Me.CheckBox13.Checked
    End Sub

    ''' <summary>
    ''' Panel9 is switched as one block by CheckBox14, so every bypass-valve input inside it follows
    ''' the box.
    ''' </summary>
    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        Me.Panel9.Enabled = Me.CheckBox14.Checked
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the user closes the curve dialog. Tag is assigned before showing, so
    ''' it is already set while the dialog loads. A form shown with ShowDialog is not disposed when
    ''' it closes, which is why Dispose is called explicitly afterwards.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim x As Frm_RDCurve = New Frm_RDCurve()
        x.Tag = 0
        x.ShowDialog()
        x.Close()
        x.Dispose()
    End Sub

    ''' <summary>
    ''' The pressure limit for the start inhibit is editable only while CheckBox15 is ticked.
    ''' </summary>
    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        Me.EditConfig_29.Enabled = Me.CheckBox15.Checked
    End Sub

    ''' <summary>
    ''' Panel13 holds the open, close and maximum-on-time inputs captioned for water-jacket preheat.
    ''' All of them follow CheckBox20.
    ''' </summary>
    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        Me.Panel13.Enabled = Me.CheckBox20.Checked
    End Sub

    ''' <summary>
    ''' The first drain valve's output and interval inputs sit in Panel10 and follow CheckBox21 as a
    ''' block.
    ''' </summary>
    Private Sub CheckBox21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.CheckedChanged
        Me.Panel10.Enabled = Me.CheckBox21.Checked
    End Sub

    ''' <summary>
    ''' The second drain valve uses the same panel pattern as the first.
    ''' </summary>
    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        Me.Panel11.Enabled = Me.CheckBox16.Checked
    End Sub

    ''' <summary>
    ''' The third drain valve uses the same panel pattern as the first two.
    ''' </summary>
    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        Me.Panel12.Enabled = Me.CheckBox17.Checked
    End Sub

    ''' <summary>
    ''' The water-temperature threshold that inhibits loading is editable only while CheckBox18 is
    ''' ticked.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        Me.EditConfig_35.Enabled = Me.CheckBox18.Checked
    End Sub

    ''' <summary>
    ''' The discharge-temperature threshold that inhibits loading is editable only while CheckBox19
    ''' is ticked.
    ''' </summary>
    Private Sub CheckBox19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        Me.EditConfig_36.Enabled = Me.CheckBox19.Checked
    End Sub

End Class
