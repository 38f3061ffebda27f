Partial Class Frm_Engine
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.EditConfig_36 = New NorleNix.EditConfig_
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.EditConfig_35 = New NorleNix.EditConfig_
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.EditConfig_33 = New NorleNix.EditConfig_
        Me.EditConfig_34 = New NorleNix.EditConfig_
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.EditConfig_31 = New NorleNix.EditConfig_
        Me.EditConfig_32 = New NorleNix.EditConfig_
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.EditConfig_30 = New NorleNix.EditConfig_
        Me.EditConfig_40 = New NorleNix.EditConfig_
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.EditConfig_37 = New NorleNix.EditConfig_
        Me.EditConfig_38 = New NorleNix.EditConfig_
        Me.EditConfig_39 = New NorleNix.EditConfig_
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.EditConfig_29 = New NorleNix.EditConfig_
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.EditConfig_27 = New NorleNix.EditConfig_
        Me.EditConfig_25 = New NorleNix.EditConfig_
        Me.EditConfig_26 = New NorleNix.EditConfig_
        Me.EditConfig_28 = New NorleNix.EditConfig_
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.EditConfig_24 = New NorleNix.EditConfig_
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.EditConfig_23 = New NorleNix.EditConfig_
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.EditConfig_14 = New NorleNix.EditConfig_
        Me.EditConfig_13 = New NorleNix.EditConfig_
        Me.EditConfig_12 = New NorleNix.EditConfig_
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.EditConfig_11 = New NorleNix.EditConfig_
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.EditConfig_9 = New NorleNix.EditConfig_
        Me.EditConfig_8 = New NorleNix.EditConfig_
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.EditConfig_17 = New NorleNix.EditConfig_
        Me.EditConfig_18 = New NorleNix.EditConfig_
        Me.EditConfig_19 = New NorleNix.EditConfig_
        Me.EditConfig_20 = New NorleNix.EditConfig_
        Me.EditConfig_21 = New NorleNix.EditConfig_
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.EditConfig_16 = New NorleNix.EditConfig_
        Me.Label5 = New System.Windows.Forms.Label
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.EditConfig_2 = New NorleNix.EditConfig_
        Me.EditConfig_3 = New NorleNix.EditConfig_
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.EditConfig_5 = New NorleNix.EditConfig_
        Me.EditConfig_4 = New NorleNix.EditConfig_
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EditConfig_22 = New NorleNix.EditConfig_
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.EditConfig_10 = New NorleNix.EditConfig_
        Me.EditConfig_7 = New NorleNix.EditConfig_
        Me.EditConfig_6 = New NorleNix.EditConfig_
        Me.EditConfig_15 = New NorleNix.EditConfig_
        Me.EditConfig_1 = New NorleNix.EditConfig_
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel2.Controls.Add(Me.GroupBox18)
        Me.Panel2.Controls.Add(Me.GroupBox16)
        Me.Panel2.Controls.Add(Me.GroupBox15)
        Me.Panel2.Controls.Add(Me.GroupBox14)
        Me.Panel2.Controls.Add(Me.GroupBox20)
        Me.Panel2.Controls.Add(Me.GroupBox19)
        Me.Panel2.Controls.Add(Me.GroupBox13)
        Me.Panel2.Controls.Add(Me.GroupBox17)
        Me.Panel2.Controls.Add(Me.GroupBox12)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(7, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(846, 2700)
        Me.Panel2.TabIndex = 28
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.CheckBox19)
        Me.GroupBox18.Controls.Add(Me.EditConfig_36)
        Me.GroupBox18.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox18.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox18.Location = New System.Drawing.Point(7, 2497)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(816, 62)
        Me.GroupBox18.TabIndex = 90
        Me.GroupBox18.TabStop = False
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Checked = True
        Me.CheckBox19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox19.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox19.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox19.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(180, 20)
        Me.CheckBox19.TabIndex = 65
        Me.CheckBox19.Text = "排气温度低禁止加载"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'EditConfig_36
        '
        Me.EditConfig_36.CName = "设置值"
        Me.EditConfig_36.CNTScale = CType(1, Long)
        Me.EditConfig_36.CNumIncrement = 1
        Me.EditConfig_36.CNumMax = 30000
        Me.EditConfig_36.CNumMin = 0
        Me.EditConfig_36.CNumPoint = 0
        Me.EditConfig_36.CNumRightMove = CType(15, Long)
        Me.EditConfig_36.CRange = "(0-30000)℃"
        Me.EditConfig_36.CRangeRightMove = CType(20, Long)
        Me.EditConfig_36.CTrackMax = 30000
        Me.EditConfig_36.CTrackMin = 0
        Me.EditConfig_36.CUnit = "℃"
        Me.EditConfig_36.CValue = CType(300, Long)
        Me.EditConfig_36.CView = "CView"
        Me.EditConfig_36.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_36.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_36.Location = New System.Drawing.Point(11, 23)
        Me.EditConfig_36.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_36.Name = "EditConfig_36"
        Me.EditConfig_36.Size = New System.Drawing.Size(708, 29)
        Me.EditConfig_36.TabIndex = 56
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox18)
        Me.GroupBox16.Controls.Add(Me.EditConfig_35)
        Me.GroupBox16.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox16.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox16.Location = New System.Drawing.Point(7, 2422)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(816, 62)
        Me.GroupBox16.TabIndex = 89
        Me.GroupBox16.TabStop = False
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Checked = True
        Me.CheckBox18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox18.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox18.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox18.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(146, 20)
        Me.CheckBox18.TabIndex = 65
        Me.CheckBox18.Text = "水温低禁止加载"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'EditConfig_35
        '
        Me.EditConfig_35.CName = "设置值"
        Me.EditConfig_35.CNTScale = CType(1, Long)
        Me.EditConfig_35.CNumIncrement = 1
        Me.EditConfig_35.CNumMax = 300
        Me.EditConfig_35.CNumMin = 0
        Me.EditConfig_35.CNumPoint = 0
        Me.EditConfig_35.CNumRightMove = CType(15, Long)
        Me.EditConfig_35.CRange = "(0-300)℃"
        Me.EditConfig_35.CRangeRightMove = CType(20, Long)
        Me.EditConfig_35.CTrackMax = 300
        Me.EditConfig_35.CTrackMin = 0
        Me.EditConfig_35.CUnit = "℃"
        Me.EditConfig_35.CValue = CType(300, Long)
        Me.EditConfig_35.CView = "CView"
        Me.EditConfig_35.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_35.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_35.Location = New System.Drawing.Point(11, 23)
        Me.EditConfig_35.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_35.Name = "EditConfig_35"
        Me.EditConfig_35.Size = New System.Drawing.Size(708, 29)
        Me.EditConfig_35.TabIndex = 56
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.CheckBox17)
        Me.GroupBox15.Controls.Add(Me.Panel12)
        Me.GroupBox15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox15.Location = New System.Drawing.Point(7, 2320)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(822, 88)
        Me.GroupBox15.TabIndex = 88
        Me.GroupBox15.TabStop = False
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Checked = True
        Me.CheckBox17.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox17.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox17.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox17.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(146, 20)
        Me.CheckBox17.TabIndex = 26
        Me.CheckBox17.Text = "自动排水阀控制"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.EditConfig_33)
        Me.Panel12.Controls.Add(Me.EditConfig_34)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel12.Location = New System.Drawing.Point(3, 19)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(816, 66)
        Me.Panel12.TabIndex = 26
        '
        'EditConfig_33
        '
        Me.EditConfig_33.CName = "输出时间"
        Me.EditConfig_33.CNTScale = CType(1, Long)
        Me.EditConfig_33.CNumIncrement = 1
        Me.EditConfig_33.CNumMax = 3600
        Me.EditConfig_33.CNumMin = 0
        Me.EditConfig_33.CNumPoint = 0
        Me.EditConfig_33.CNumRightMove = CType(15, Long)
        Me.EditConfig_33.CRange = "(0-3600)s"
        Me.EditConfig_33.CRangeRightMove = CType(0, Long)
        Me.EditConfig_33.CTrackMax = 3600
        Me.EditConfig_33.CTrackMin = 0
        Me.EditConfig_33.CUnit = "s"
        Me.EditConfig_33.CValue = CType(0, Long)
        Me.EditConfig_33.CView = "CView"
        Me.EditConfig_33.CViewStyle = NorleNix.EditConfig_.CVType.CViewTime
        Me.EditConfig_33.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_33.Location = New System.Drawing.Point(11, 3)
        Me.EditConfig_33.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_33.Name = "EditConfig_33"
        Me.EditConfig_33.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_33.TabIndex = 10
        '
        'EditConfig_34
        '
        Me.EditConfig_34.CName = "间隔时间"
        Me.EditConfig_34.CNTScale = CType(1, Long)
        Me.EditConfig_34.CNumIncrement = 1
        Me.EditConfig_34.CNumMax = 36000
        Me.EditConfig_34.CNumMin = 0
        Me.EditConfig_34.CNumPoint = 0
        Me.EditConfig_34.CNumRightMove = CType(15, Long)
        Me.EditConfig_34.CRange = "(0-36000)s"
        Me.EditConfig_34.CRangeRightMove = CType(0, Long)
        Me.EditConfig_34.CTrackMax = 36000
        Me.EditConfig_34.CTrackMin = 0
        Me.EditConfig_34.CUnit = "s"
        Me.EditConfig_34.CValue = CType(0, Long)
        Me.EditConfig_34.CView = "CView"
        Me.EditConfig_34.CViewStyle = NorleNix.EditConfig_.CVType.CViewTime
        Me.EditConfig_34.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_34.Location = New System.Drawing.Point(11, 32)
        Me.EditConfig_34.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_34.Name = "EditConfig_34"
        Me.EditConfig_34.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_34.TabIndex = 10
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.CheckBox16)
        Me.GroupBox14.Controls.Add(Me.Panel11)
        Me.GroupBox14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox14.Location = New System.Drawing.Point(7, 2210)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(822, 88)
        Me.GroupBox14.TabIndex = 87
        Me.GroupBox14.TabStop = False
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Checked = True
        Me.CheckBox16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox16.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox16.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox16.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(146, 20)
        Me.CheckBox16.TabIndex = 26
        Me.CheckBox16.Text = "自动排水阀控制"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.EditConfig_31)
        Me.Panel11.Controls.Add(Me.EditConfig_32)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel11.Location = New System.Drawing.Point(3, 19)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(816, 66)
        Me.Panel11.TabIndex = 26
        '
        'EditConfig_31
        '
        Me.EditConfig_31.CName = "输出时间"
        Me.EditConfig_31.CNTScale = CType(1, Long)
        Me.EditConfig_31.CNumIncrement = 1
        Me.EditConfig_31.CNumMax = 3600
        Me.EditConfig_31.CNumMin = 0
        Me.EditConfig_31.CNumPoint = 0
        Me.EditConfig_31.CNumRightMove = CType(15, Long)
        Me.EditConfig_31.CRange = "(0-3600)s"
        Me.EditConfig_31.CRangeRightMove = CType(0, Long)
        Me.EditConfig_31.CTrackMax = 3600
        Me.EditConfig_31.CTrackMin = 0
        Me.EditConfig_31.CUnit = "s"
        Me.EditConfig_31.CValue = CType(0, Long)
        Me.EditConfig_31.CView = "CView"
        Me.EditConfig_31.CViewStyle = NorleNix.EditConfig_.CVType.CViewTime
        Me.EditConfig_31.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_31.Location = New System.Drawing.Point(11, 3)
        Me.EditConfig_31.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_31.Name = "EditConfig_31"
        Me.EditConfig_31.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_31.TabIndex = 10
        '
        'EditConfig_32
        '
        Me.EditConfig_32.CName = "间隔时间"
        Me.EditConfig_32.CNTScale = CType(1, Long)
        Me.EditConfig_32.CNumIncrement = 1
        Me.EditConfig_32.CNumMax = 36000
        Me.EditConfig_32.CNumMin = 0
        Me.EditConfig_32.CNumPoint = 0
        Me.EditConfig_32.CNumRightMove = CType(15, Long)
        Me.EditConfig_32.CRange = "(0-36000)s"
        Me.EditConfig_32.CRangeRightMove = CType(0, Long)
        Me.EditConfig_32.CTrackMax = 36000
        Me.EditConfig_32.CTrackMin = 0
        Me.EditConfig_32.CUnit = "s"
        Me.EditConfig_32.CValue = CType(0, Long)
        Me.EditConfig_32.CView = "CView"
        Me.EditConfig_32.CViewStyle = NorleNix.EditConfig_.CVType.CViewTime
        Me.EditConfig_32.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_32.Location = New System.Drawing.Point(11, 32)
        Me.EditConfig_32.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_32.Name = "EditConfig_32"
        Me.EditConfig_32.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_32.TabIndex = 10
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.CheckBox21)
        Me.GroupBox20.Controls.Add(Me.Panel10)
        Me.GroupBox20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox20.Location = New System.Drawing.Point(7, 2103)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(822, 88)
        Me.GroupBox20.TabIndex = 86
        Me.GroupBox20.TabStop = False
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Checked = True
        Me.CheckBox21.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox21.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox21.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox21.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(146, 20)
        Me.CheckBox21.TabIndex = 26
        Me.CheckBox21.Text = "自动排水阀控制"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.EditConfig_30)
        Me.Panel10.Controls.Add(Me.EditConfig_40)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel10.Location = New System.Drawing.Point(3, 19)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(816, 66)
        Me.Panel10.TabIndex = 26
        '
        'EditConfig_30
        '
        Me.EditConfig_30.CName = "输出时间"
        Me.EditConfig_30.CNTScale = CType(1, Long)
        Me.EditConfig_30.CNumIncrement = 1
        Me.EditConfig_30.CNumMax = 3600
        Me.EditConfig_30.CNumMin = 0
        Me.EditConfig_30.CNumPoint = 0
        Me.EditConfig_30.CNumRightMove = CType(15, Long)
        Me.EditConfig_30.CRange = "(0-3600)s"
        Me.EditConfig_30.CRangeRightMove = CType(0, Long)
        Me.EditConfig_30.CTrackMax = 3600
        Me.EditConfig_30.CTrackMin = 0
        Me.EditConfig_30.CUnit = "s"
        Me.EditConfig_30.CValue = CType(0, Long)
        Me.EditConfig_30.CView = "CView"
        Me.EditConfig_30.CViewStyle = NorleNix.EditConfig_.CVType.CViewTime
        Me.EditConfig_30.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_30.Location = New System.Drawing.Point(11, 3)
        Me.EditConfig_30.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_30.Name = "EditConfig_30"
        Me.EditConfig_30.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_30.TabIndex = 10
        '
        'EditConfig_40
        '
        Me.EditConfig_40.CName = "间隔时间"
        Me.EditConfig_40.CNTScale = CType(1, Long)
        Me.EditConfig_40.CNumIncrement = 1
        Me.EditConfig_40.CNumMax = 36000
        Me.EditConfig_40.CNumMin = 0
        Me.EditConfig_40.CNumPoint = 0
        Me.EditConfig_40.CNumRightMove = CType(15, Long)
        Me.EditConfig_40.CRange = "(0-36000)s"
        Me.EditConfig_40.CRangeRightMove = CType(0, Long)
        Me.EditConfig_40.CTrackMax = 36000
        Me.EditConfig_40.CTrackMin = 0
        Me.EditConfig_40.CUnit = "s"
        Me.EditConfig_40.CValue = CType(0, Long)
        Me.EditConfig_40.CView = "CView"
        Me.EditConfig_40.CViewStyle = NorleNix.EditConfig_.CVType.CViewTime
        Me.EditConfig_40.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_40.Location = New System.Drawing.Point(11, 32)
        Me.EditConfig_40.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_40.Name = "EditConfig_40"
        Me.EditConfig_40.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_40.TabIndex = 10
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Panel13)
        Me.GroupBox19.Controls.Add(Me.CheckBox20)
        Me.GroupBox19.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox19.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox19.Location = New System.Drawing.Point(10, 1479)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(819, 192)
        Me.GroupBox19.TabIndex = 85
        Me.GroupBox19.TabStop = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.ComboBox7)
        Me.Panel13.Controls.Add(Me.Label15)
        Me.Panel13.Controls.Add(Me.ComboBox8)
        Me.Panel13.Controls.Add(Me.Label16)
        Me.Panel13.Controls.Add(Me.EditConfig_37)
        Me.Panel13.Controls.Add(Me.EditConfig_38)
        Me.Panel13.Controls.Add(Me.EditConfig_39)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(3, 22)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(813, 167)
        Me.Panel13.TabIndex = 66
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Location = New System.Drawing.Point(161, 129)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(175, 22)
        Me.ComboBox7.TabIndex = 80
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(11, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 14)
        Me.Label15.TabIndex = 79
        Me.Label15.Text = "传感器关联"
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(161, 101)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(175, 22)
        Me.ComboBox8.TabIndex = 78
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(11, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 14)
        Me.Label16.TabIndex = 77
        Me.Label16.Text = "作用范围"
        '
        'EditConfig_37
        '
        Me.EditConfig_37.CName = "最长打开时间"
        Me.EditConfig_37.CNTScale = CType(1, Long)
        Me.EditConfig_37.CNumIncrement = 1
        Me.EditConfig_37.CNumMax = 3600
        Me.EditConfig_37.CNumMin = 0
        Me.EditConfig_37.CNumPoint = 0
        Me.EditConfig_37.CNumRightMove = CType(25, Long)
        Me.EditConfig_37.CRange = "(0-3600)min"
        Me.EditConfig_37.CRangeRightMove = CType(10, Long)
        Me.EditConfig_37.CTrackMax = 3600
        Me.EditConfig_37.CTrackMin = 0
        Me.EditConfig_37.CUnit = "min"
        Me.EditConfig_37.CValue = CType(10, Long)
        Me.EditConfig_37.CView = "CView"
        Me.EditConfig_37.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_37.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_37.Location = New System.Drawing.Point(8, 69)
        Me.EditConfig_37.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_37.Name = "EditConfig_37"
        Me.EditConfig_37.Size = New System.Drawing.Size(713, 29)
        Me.EditConfig_37.TabIndex = 59
        '
        'EditConfig_38
        '
        Me.EditConfig_38.CName = "关闭"
        Me.EditConfig_38.CNTScale = CType(1, Long)
        Me.EditConfig_38.CNumIncrement = 1
        Me.EditConfig_38.CNumMax = 100
        Me.EditConfig_38.CNumMin = 0
        Me.EditConfig_38.CNumPoint = 0
        Me.EditConfig_38.CNumRightMove = CType(25, Long)
        Me.EditConfig_38.CRange = "(0-100)℃"
        Me.EditConfig_38.CRangeRightMove = CType(10, Long)
        Me.EditConfig_38.CTrackMax = 100
        Me.EditConfig_38.CTrackMin = 0
        Me.EditConfig_38.CUnit = "℃"
        Me.EditConfig_38.CValue = CType(10, Long)
        Me.EditConfig_38.CView = "CView"
        Me.EditConfig_38.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_38.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_38.Location = New System.Drawing.Point(8, 40)
        Me.EditConfig_38.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_38.Name = "EditConfig_38"
        Me.EditConfig_38.Size = New System.Drawing.Size(713, 29)
        Me.EditConfig_38.TabIndex = 58
        '
        'EditConfig_39
        '
        Me.EditConfig_39.CName = "打开"
        Me.EditConfig_39.CNTScale = CType(1, Long)
        Me.EditConfig_39.CNumIncrement = 1
        Me.EditConfig_39.CNumMax = 100
        Me.EditConfig_39.CNumMin = 0
        Me.EditConfig_39.CNumPoint = 0
        Me.EditConfig_39.CNumRightMove = CType(25, Long)
        Me.EditConfig_39.CRange = "(0-100)℃"
        Me.EditConfig_39.CRangeRightMove = CType(10, Long)
        Me.EditConfig_39.CTrackMax = 100
        Me.EditConfig_39.CTrackMin = 0
        Me.EditConfig_39.CUnit = "℃"
        Me.EditConfig_39.CValue = CType(10, Long)
        Me.EditConfig_39.CView = "CView"
        Me.EditConfig_39.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_39.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_39.Location = New System.Drawing.Point(8, 11)
        Me.EditConfig_39.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_39.Name = "EditConfig_39"
        Me.EditConfig_39.Size = New System.Drawing.Size(713, 29)
        Me.EditConfig_39.TabIndex = 57
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Checked = True
        Me.CheckBox20.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox20.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox20.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox20.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(129, 20)
        Me.CheckBox20.TabIndex = 65
        Me.CheckBox20.Text = "智能水套预热"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.CheckBox15)
        Me.GroupBox13.Controls.Add(Me.EditConfig_29)
        Me.GroupBox13.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox13.Location = New System.Drawing.Point(10, 2022)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(819, 62)
        Me.GroupBox13.TabIndex = 77
        Me.GroupBox13.TabStop = False
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Checked = True
        Me.CheckBox15.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox15.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox15.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox15.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(180, 20)
        Me.CheckBox15.TabIndex = 65
        Me.CheckBox15.Text = "排气压力高禁止开机"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'EditConfig_29
        '
        Me.EditConfig_29.CName = "压力值"
        Me.EditConfig_29.CNTScale = CType(1, Long)
        Me.EditConfig_29.CNumIncrement = 1
        Me.EditConfig_29.CNumMax = 1000
        Me.EditConfig_29.CNumMin = 0
        Me.EditConfig_29.CNumPoint = 0
        Me.EditConfig_29.CNumRightMove = CType(15, Long)
        Me.EditConfig_29.CRange = "(0-1000)kPa"
        Me.EditConfig_29.CRangeRightMove = CType(20, Long)
        Me.EditConfig_29.CTrackMax = 1000
        Me.EditConfig_29.CTrackMin = 0
        Me.EditConfig_29.CUnit = "kPa"
        Me.EditConfig_29.CValue = CType(300, Long)
        Me.EditConfig_29.CView = "CView"
        Me.EditConfig_29.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_29.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_29.Location = New System.Drawing.Point(11, 23)
        Me.EditConfig_29.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_29.Name = "EditConfig_29"
        Me.EditConfig_29.Size = New System.Drawing.Size(805, 29)
        Me.EditConfig_29.TabIndex = 56
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Panel16)
        Me.GroupBox17.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox17.Location = New System.Drawing.Point(10, 1897)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(819, 97)
        Me.GroupBox17.TabIndex = 76
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "调速设置"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.ComboBox6)
        Me.Panel16.Controls.Add(Me.Label13)
        Me.Panel16.Controls.Add(Me.Button2)
        Me.Panel16.Controls.Add(Me.Label14)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel16.Location = New System.Drawing.Point(3, 22)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(813, 72)
        Me.Panel16.TabIndex = 26
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(165, 9)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(209, 22)
        Me.ComboBox6.TabIndex = 72
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(9, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 14)
        Me.Label13.TabIndex = 71
        Me.Label13.Text = "发动机调速选择"
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.曲线
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(166, 39)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(38, 24)
        Me.Button2.TabIndex = 70
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(9, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 14)
        Me.Label14.TabIndex = 69
        Me.Label14.Text = "容调曲线"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Panel9)
        Me.GroupBox12.Controls.Add(Me.CheckBox14)
        Me.GroupBox12.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox12.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox12.Location = New System.Drawing.Point(10, 1714)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(819, 159)
        Me.GroupBox12.TabIndex = 75
        Me.GroupBox12.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.EditConfig_27)
        Me.Panel9.Controls.Add(Me.EditConfig_25)
        Me.Panel9.Controls.Add(Me.EditConfig_26)
        Me.Panel9.Controls.Add(Me.EditConfig_28)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(3, 22)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(813, 134)
        Me.Panel9.TabIndex = 66
        '
        'EditConfig_27
        '
        Me.EditConfig_27.CName = "运行转速"
        Me.EditConfig_27.CNTScale = CType(1, Long)
        Me.EditConfig_27.CNumIncrement = 1
        Me.EditConfig_27.CNumMax = 6000
        Me.EditConfig_27.CNumMin = 0
        Me.EditConfig_27.CNumPoint = 0
        Me.EditConfig_27.CNumRightMove = CType(10, Long)
        Me.EditConfig_27.CRange = "(0-6000)r/min"
        Me.EditConfig_27.CRangeRightMove = CType(0, Long)
        Me.EditConfig_27.CTrackMax = 6000
        Me.EditConfig_27.CTrackMin = 0
        Me.EditConfig_27.CUnit = "r/min"
        Me.EditConfig_27.CValue = CType(0, Long)
        Me.EditConfig_27.CView = "CView"
        Me.EditConfig_27.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_27.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_27.Location = New System.Drawing.Point(13, 94)
        Me.EditConfig_27.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_27.Name = "EditConfig_27"
        Me.EditConfig_27.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_27.TabIndex = 16
        '
        'EditConfig_25
        '
        Me.EditConfig_25.CName = "延时值"
        Me.EditConfig_25.CNTScale = CType(1, Long)
        Me.EditConfig_25.CNumIncrement = 1
        Me.EditConfig_25.CNumMax = 3600
        Me.EditConfig_25.CNumMin = 0
        Me.EditConfig_25.CNumPoint = 0
        Me.EditConfig_25.CNumRightMove = CType(10, Long)
        Me.EditConfig_25.CRange = "(0-3600)s"
        Me.EditConfig_25.CRangeRightMove = CType(0, Long)
        Me.EditConfig_25.CTrackMax = 3600
        Me.EditConfig_25.CTrackMin = 0
        Me.EditConfig_25.CUnit = "s"
        Me.EditConfig_25.CValue = CType(0, Long)
        Me.EditConfig_25.CView = "CView"
        Me.EditConfig_25.CViewStyle = NorleNix.EditConfig_.CVType.CViewTime
        Me.EditConfig_25.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_25.Location = New System.Drawing.Point(14, 65)
        Me.EditConfig_25.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_25.Name = "EditConfig_25"
        Me.EditConfig_25.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_25.TabIndex = 15
        '
        'EditConfig_26
        '
        Me.EditConfig_26.CName = "转速"
        Me.EditConfig_26.CNTScale = CType(1, Long)
        Me.EditConfig_26.CNumIncrement = 1
        Me.EditConfig_26.CNumMax = 6000
        Me.EditConfig_26.CNumMin = 0
        Me.EditConfig_26.CNumPoint = 0
        Me.EditConfig_26.CNumRightMove = CType(10, Long)
        Me.EditConfig_26.CRange = "(0-6000)r/min"
        Me.EditConfig_26.CRangeRightMove = CType(0, Long)
        Me.EditConfig_26.CTrackMax = 6000
        Me.EditConfig_26.CTrackMin = 0
        Me.EditConfig_26.CUnit = "r/min"
        Me.EditConfig_26.CValue = CType(0, Long)
        Me.EditConfig_26.CView = "CView"
        Me.EditConfig_26.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_26.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_26.Location = New System.Drawing.Point(13, 7)
        Me.EditConfig_26.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_26.Name = "EditConfig_26"
        Me.EditConfig_26.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_26.TabIndex = 14
        '
        'EditConfig_28
        '
        Me.EditConfig_28.CName = "压力"
        Me.EditConfig_28.CNTScale = CType(1, Long)
        Me.EditConfig_28.CNumIncrement = 1
        Me.EditConfig_28.CNumMax = 30000
        Me.EditConfig_28.CNumMin = 0
        Me.EditConfig_28.CNumPoint = 0
        Me.EditConfig_28.CNumRightMove = CType(10, Long)
        Me.EditConfig_28.CRange = "(0-30000)kPa"
        Me.EditConfig_28.CRangeRightMove = CType(0, Long)
        Me.EditConfig_28.CTrackMax = 30000
        Me.EditConfig_28.CTrackMin = 0
        Me.EditConfig_28.CUnit = "kPa"
        Me.EditConfig_28.CValue = CType(0, Long)
        Me.EditConfig_28.CView = "CView"
        Me.EditConfig_28.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_28.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_28.Location = New System.Drawing.Point(13, 36)
        Me.EditConfig_28.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_28.Name = "EditConfig_28"
        Me.EditConfig_28.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_28.TabIndex = 13
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox14.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox14.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(78, 20)
        Me.CheckBox14.TabIndex = 65
        Me.CheckBox14.Text = "旁通阀"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ComboBox5)
        Me.GroupBox11.Controls.Add(Me.Label12)
        Me.GroupBox11.Controls.Add(Me.CheckBox13)
        Me.GroupBox11.Controls.Add(Me.EditConfig_24)
        Me.GroupBox11.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox11.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox11.Location = New System.Drawing.Point(10, 1365)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(819, 88)
        Me.GroupBox11.TabIndex = 66
        Me.GroupBox11.TabStop = False
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(152, 54)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(175, 22)
        Me.ComboBox5.TabIndex = 75
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(11, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 14)
        Me.Label12.TabIndex = 74
        Me.Label12.Text = "传感器关联"
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox13.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox13.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(95, 20)
        Me.CheckBox13.TabIndex = 65
        Me.CheckBox13.Text = "空气预热"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'EditConfig_24
        '
        Me.EditConfig_24.CName = "设置值"
        Me.EditConfig_24.CNTScale = CType(1, Long)
        Me.EditConfig_24.CNumIncrement = 1
        Me.EditConfig_24.CNumMax = 100
        Me.EditConfig_24.CNumMin = 0
        Me.EditConfig_24.CNumPoint = 0
        Me.EditConfig_24.CNumRightMove = CType(15, Long)
        Me.EditConfig_24.CRange = "(0-100)℃"
        Me.EditConfig_24.CRangeRightMove = CType(20, Long)
        Me.EditConfig_24.CTrackMax = 100
        Me.EditConfig_24.CTrackMin = 0
        Me.EditConfig_24.CUnit = "℃"
        Me.EditConfig_24.CValue = CType(10, Long)
        Me.EditConfig_24.CView = "CView"
        Me.EditConfig_24.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_24.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_24.Location = New System.Drawing.Point(11, 23)
        Me.EditConfig_24.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_24.Name = "EditConfig_24"
        Me.EditConfig_24.Size = New System.Drawing.Size(805, 29)
        Me.EditConfig_24.TabIndex = 56
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox12)
        Me.GroupBox10.Controls.Add(Me.EditConfig_23)
        Me.GroupBox10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(10, 1294)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(819, 62)
        Me.GroupBox10.TabIndex = 35
        Me.GroupBox10.TabStop = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox12.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox12.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(129, 20)
        Me.CheckBox12.TabIndex = 65
        Me.CheckBox12.Text = "停机监测压力"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'EditConfig_23
        '
        Me.EditConfig_23.CName = "压力值"
        Me.EditConfig_23.CNTScale = CType(1, Long)
        Me.EditConfig_23.CNumIncrement = 1
        Me.EditConfig_23.CNumMax = 30000
        Me.EditConfig_23.CNumMin = 0
        Me.EditConfig_23.CNumPoint = 0
        Me.EditConfig_23.CNumRightMove = CType(15, Long)
        Me.EditConfig_23.CRange = "(0-30000)kPa"
        Me.EditConfig_23.CRangeRightMove = CType(20, Long)
        Me.EditConfig_23.CTrackMax = 30000
        Me.EditConfig_23.CTrackMin = 0
        Me.EditConfig_23.CUnit = "kPa"
        Me.EditConfig_23.CValue = CType(300, Long)
        Me.EditConfig_23.CView = "CView"
        Me.EditConfig_23.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_23.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_23.Location = New System.Drawing.Point(11, 23)
        Me.EditConfig_23.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_23.Name = "EditConfig_23"
        Me.EditConfig_23.Size = New System.Drawing.Size(805, 29)
        Me.EditConfig_23.TabIndex = 56
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel4)
        Me.GroupBox6.Controls.Add(Me.CheckBox7)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(10, 1166)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(819, 125)
        Me.GroupBox6.TabIndex = 34
        Me.GroupBox6.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig_14)
        Me.Panel4.Controls.Add(Me.EditConfig_13)
        Me.Panel4.Controls.Add(Me.EditConfig_12)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 22)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(813, 100)
        Me.Panel4.TabIndex = 66
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "延时值"
        Me.EditConfig_14.CNTScale = CType(1, Long)
        Me.EditConfig_14.CNumIncrement = 1
        Me.EditConfig_14.CNumMax = 3600
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0
        Me.EditConfig_14.CNumRightMove = CType(30, Long)
        Me.EditConfig_14.CRange = "(0-3600)s"
        Me.EditConfig_14.CRangeRightMove = CType(0, Long)
        Me.EditConfig_14.CTrackMax = 3600
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.CUnit = "s"
        Me.EditConfig_14.CValue = CType(0, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = NorleNix.EditConfig_.CVType.CViewTime
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(8, 69)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(791, 29)
        Me.EditConfig_14.TabIndex = 58
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "返回值"
        Me.EditConfig_13.CNTScale = CType(10, Long)
        Me.EditConfig_13.CNumIncrement = 0.1
        Me.EditConfig_13.CNumMax = 200
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 1
        Me.EditConfig_13.CNumRightMove = CType(30, Long)
        Me.EditConfig_13.CRange = "(0-200.0)%"
        Me.EditConfig_13.CRangeRightMove = CType(0, Long)
        Me.EditConfig_13.CTrackMax = 2000
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.CUnit = "%"
        Me.EditConfig_13.CValue = CType(0, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_13.Location = New System.Drawing.Point(8, 40)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(791, 29)
        Me.EditConfig_13.TabIndex = 57
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "设置值"
        Me.EditConfig_12.CNTScale = CType(10, Long)
        Me.EditConfig_12.CNumIncrement = 0.1
        Me.EditConfig_12.CNumMax = 200
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumPoint = 1
        Me.EditConfig_12.CNumRightMove = CType(30, Long)
        Me.EditConfig_12.CRange = "(0-200.0)%"
        Me.EditConfig_12.CRangeRightMove = CType(0, Long)
        Me.EditConfig_12.CTrackMax = 2000
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.CUnit = "%"
        Me.EditConfig_12.CValue = CType(0, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(8, 11)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(791, 29)
        Me.EditConfig_12.TabIndex = 57
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox7.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox7.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(129, 20)
        Me.CheckBox7.TabIndex = 65
        Me.CheckBox7.Text = "超压自动卸载"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox6)
        Me.GroupBox5.Controls.Add(Me.EditConfig_11)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(10, 1088)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(819, 71)
        Me.GroupBox5.TabIndex = 34
        Me.GroupBox5.TabStop = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox6.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox6.Location = New System.Drawing.Point(8, 0)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(129, 20)
        Me.CheckBox6.TabIndex = 65
        Me.CheckBox6.Text = "预热关联温度"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "卸荷压力"
        Me.EditConfig_11.CNTScale = CType(1, Long)
        Me.EditConfig_11.CNumIncrement = 1
        Me.EditConfig_11.CNumMax = 300
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 0
        Me.EditConfig_11.CNumRightMove = CType(-10, Long)
        Me.EditConfig_11.CRange = "(0-300)℃"
        Me.EditConfig_11.CRangeRightMove = CType(128, Long)
        Me.EditConfig_11.CTrackMax = 300
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.CUnit = "℃"
        Me.EditConfig_11.CValue = CType(300, Long)
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(11, 28)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(791, 29)
        Me.EditConfig_11.TabIndex = 56
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.EditConfig_9)
        Me.GroupBox7.Controls.Add(Me.EditConfig_8)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(10, 985)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(819, 97)
        Me.GroupBox7.TabIndex = 33
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "调速设置"
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "降速速率设置"
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 500
        Me.EditConfig_9.CNumMin = 30
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CNumRightMove = CType(30, Long)
        Me.EditConfig_9.CRange = "(30-500)r/s"
        Me.EditConfig_9.CRangeRightMove = CType(0, Long)
        Me.EditConfig_9.CTrackMax = 500
        Me.EditConfig_9.CTrackMin = 30
        Me.EditConfig_9.CUnit = "r/s"
        Me.EditConfig_9.CValue = CType(150, Long)
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_9.Location = New System.Drawing.Point(14, 55)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(744, 29)
        Me.EditConfig_9.TabIndex = 55
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "升速速率设置"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 500
        Me.EditConfig_8.CNumMin = 30
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CNumRightMove = CType(30, Long)
        Me.EditConfig_8.CRange = "(30-500)r/s"
        Me.EditConfig_8.CRangeRightMove = CType(0, Long)
        Me.EditConfig_8.CTrackMax = 500
        Me.EditConfig_8.CTrackMin = 30
        Me.EditConfig_8.CUnit = "r/s"
        Me.EditConfig_8.CValue = CType(150, Long)
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_8.Location = New System.Drawing.Point(14, 26)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(744, 29)
        Me.EditConfig_8.TabIndex = 55
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox9)
        Me.GroupBox4.Controls.Add(Me.ComboBox2)
        Me.GroupBox4.Controls.Add(Me.GroupBox8)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.CheckBox8)
        Me.GroupBox4.Controls.Add(Me.CheckBox5)
        Me.GroupBox4.Controls.Add(Me.EditConfig_2)
        Me.GroupBox4.Controls.Add(Me.EditConfig_3)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(10, 541)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(819, 438)
        Me.GroupBox4.TabIndex = 32
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "空压机设置"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox11)
        Me.GroupBox9.Controls.Add(Me.Panel8)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 251)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(794, 179)
        Me.GroupBox9.TabIndex = 72
        Me.GroupBox9.TabStop = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.CheckBox11.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox11.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(131, 18)
        Me.CheckBox11.TabIndex = 26
        Me.CheckBox11.Text = "负载率过高保护"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.EditConfig_17)
        Me.Panel8.Controls.Add(Me.EditConfig_18)
        Me.Panel8.Controls.Add(Me.EditConfig_19)
        Me.Panel8.Controls.Add(Me.EditConfig_20)
        Me.Panel8.Controls.Add(Me.EditConfig_21)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel8.Location = New System.Drawing.Point(3, 19)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(788, 157)
        Me.Panel8.TabIndex = 26
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "负载率过高维持转速"
        Me.EditConfig_17.CNTScale = CType(10, Long)
        Me.EditConfig_17.CNumIncrement = 0.1
        Me.EditConfig_17.CNumMax = 100
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = 1
        Me.EditConfig_17.CNumRightMove = CType(30, Long)
        Me.EditConfig_17.CRange = "(0-100.0)%"
        Me.EditConfig_17.CRangeRightMove = CType(0, Long)
        Me.EditConfig_17.CTrackMax = 1000
        Me.EditConfig_17.CTrackMin = 0
        Me.EditConfig_17.CUnit = "%"
        Me.EditConfig_17.CValue = CType(0, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_17.Location = New System.Drawing.Point(12, 121)
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(735, 29)
        Me.EditConfig_17.TabIndex = 61
        '
        'EditConfig_18
        '
        Me.EditConfig_18.CName = "负载率过高降速速率"
        Me.EditConfig_18.CNTScale = CType(1, Long)
        Me.EditConfig_18.CNumIncrement = 1
        Me.EditConfig_18.CNumMax = 500
        Me.EditConfig_18.CNumMin = 3
        Me.EditConfig_18.CNumPoint = 0
        Me.EditConfig_18.CNumRightMove = CType(30, Long)
        Me.EditConfig_18.CRange = "(3-500)r/s"
        Me.EditConfig_18.CRangeRightMove = CType(0, Long)
        Me.EditConfig_18.CTrackMax = 500
        Me.EditConfig_18.CTrackMin = 3
        Me.EditConfig_18.CUnit = "r/s"
        Me.EditConfig_18.CValue = CType(150, Long)
        Me.EditConfig_18.CView = "CView"
        Me.EditConfig_18.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_18.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_18.Location = New System.Drawing.Point(12, 92)
        Me.EditConfig_18.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(735, 29)
        Me.EditConfig_18.TabIndex = 55
        '
        'EditConfig_19
        '
        Me.EditConfig_19.CName = "延时值"
        Me.EditConfig_19.CNTScale = CType(1, Long)
        Me.EditConfig_19.CNumIncrement = 1
        Me.EditConfig_19.CNumMax = 3600
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumPoint = 0
        Me.EditConfig_19.CNumRightMove = CType(30, Long)
        Me.EditConfig_19.CRange = "(0-3600)s"
        Me.EditConfig_19.CRangeRightMove = CType(0, Long)
        Me.EditConfig_19.CTrackMax = 3600
        Me.EditConfig_19.CTrackMin = 0
        Me.EditConfig_19.CUnit = "s"
        Me.EditConfig_19.CValue = CType(0, Long)
        Me.EditConfig_19.CView = "CView"
        Me.EditConfig_19.CViewStyle = NorleNix.EditConfig_.CVType.CViewTime
        Me.EditConfig_19.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_19.Location = New System.Drawing.Point(12, 63)
        Me.EditConfig_19.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(734, 29)
        Me.EditConfig_19.TabIndex = 10
        '
        'EditConfig_20
        '
        Me.EditConfig_20.CName = "返回值"
        Me.EditConfig_20.CNTScale = CType(1, Long)
        Me.EditConfig_20.CNumIncrement = 1
        Me.EditConfig_20.CNumMax = 200
        Me.EditConfig_20.CNumMin = 0
        Me.EditConfig_20.CNumPoint = 0
        Me.EditConfig_20.CNumRightMove = CType(30, Long)
        Me.EditConfig_20.CRange = "(0-200)%"
        Me.EditConfig_20.CRangeRightMove = CType(0, Long)
        Me.EditConfig_20.CTrackMax = 200
        Me.EditConfig_20.CTrackMin = 0
        Me.EditConfig_20.CUnit = "%"
        Me.EditConfig_20.CValue = CType(0, Long)
        Me.EditConfig_20.CView = "CView"
        Me.EditConfig_20.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_20.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_20.Location = New System.Drawing.Point(12, 34)
        Me.EditConfig_20.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(734, 29)
        Me.EditConfig_20.TabIndex = 10
        '
        'EditConfig_21
        '
        Me.EditConfig_21.CName = "设置值"
        Me.EditConfig_21.CNTScale = CType(1, Long)
        Me.EditConfig_21.CNumIncrement = 1
        Me.EditConfig_21.CNumMax = 200
        Me.EditConfig_21.CNumMin = 0
        Me.EditConfig_21.CNumPoint = 0
        Me.EditConfig_21.CNumRightMove = CType(30, Long)
        Me.EditConfig_21.CRange = "(0-200)%"
        Me.EditConfig_21.CRangeRightMove = CType(0, Long)
        Me.EditConfig_21.CTrackMax = 200
        Me.EditConfig_21.CTrackMin = 0
        Me.EditConfig_21.CUnit = "%"
        Me.EditConfig_21.CValue = CType(0, Long)
        Me.EditConfig_21.CView = "CView"
        Me.EditConfig_21.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_21.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_21.Location = New System.Drawing.Point(12, 5)
        Me.EditConfig_21.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.Size = New System.Drawing.Size(734, 29)
        Me.EditConfig_21.TabIndex = 10
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(169, 60)
        Me.ComboBox2.MaxDropDownItems = 25
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(222, 22)
        Me.ComboBox2.TabIndex = 71
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ComboBox4)
        Me.GroupBox8.Controls.Add(Me.Label9)
        Me.GroupBox8.Controls.Add(Me.CheckBox10)
        Me.GroupBox8.Controls.Add(Me.EditConfig_16)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(8, 155)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(794, 90)
        Me.GroupBox8.TabIndex = 34
        Me.GroupBox8.TabStop = False
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(137, 58)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(175, 22)
        Me.ComboBox4.TabIndex = 74
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(11, 62)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 14)
        Me.Label9.TabIndex = 73
        Me.Label9.Text = "传感器关联"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox10.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox10.Location = New System.Drawing.Point(6, 0)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(176, 18)
        Me.CheckBox10.TabIndex = 65
        Me.CheckBox10.Text = "开机怠速延时关联温度"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "设置值"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 100
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 0
        Me.EditConfig_16.CNumRightMove = CType(0, Long)
        Me.EditConfig_16.CRange = "(0-100)℃"
        Me.EditConfig_16.CRangeRightMove = CType(15, Long)
        Me.EditConfig_16.CTrackMax = 100
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.CUnit = "℃"
        Me.EditConfig_16.CValue = CType(100, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_16.Location = New System.Drawing.Point(11, 24)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(741, 29)
        Me.EditConfig_16.TabIndex = 56
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(10, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 14)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "排气温度保护范围"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox8.ForeColor = System.Drawing.Color.Black
        Me.CheckBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox8.Location = New System.Drawing.Point(435, 62)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(138, 18)
        Me.CheckBox8.TabIndex = 69
        Me.CheckBox8.Text = "开机自动加载使能"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox5.Location = New System.Drawing.Point(16, 29)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(110, 18)
        Me.CheckBox5.TabIndex = 65
        Me.CheckBox5.Text = "越控模式使能"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "卸荷压力"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 30000
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = CType(0, Long)
        Me.EditConfig_2.CRange = "(0-30000)kPa"
        Me.EditConfig_2.CRangeRightMove = CType(15, Long)
        Me.EditConfig_2.CTrackMax = 30000
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.CUnit = "kPa"
        Me.EditConfig_2.CValue = CType(600, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(11, 121)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(741, 29)
        Me.EditConfig_2.TabIndex = 56
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "额定压力"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 30000
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = CType(0, Long)
        Me.EditConfig_3.CRange = "(0-30000)kPa"
        Me.EditConfig_3.CRangeRightMove = CType(15, Long)
        Me.EditConfig_3.CTrackMax = 30000
        Me.EditConfig_3.CTrackMin = 0
        Me.EditConfig_3.CUnit = "kPa"
        Me.EditConfig_3.CValue = CType(700, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(11, 92)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(741, 29)
        Me.EditConfig_3.TabIndex = 56
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(7, 379)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(822, 155)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "起动"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(8, 55)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(797, 97)
        Me.GroupBox3.TabIndex = 25
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "起动成功条件内容"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CheckBox3)
        Me.Panel3.Controls.Add(Me.EditConfig_5)
        Me.Panel3.Controls.Add(Me.EditConfig_4)
        Me.Panel3.Controls.Add(Me.CheckBox2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel3.Location = New System.Drawing.Point(3, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(791, 75)
        Me.Panel3.TabIndex = 10
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3.Location = New System.Drawing.Point(6, 44)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "油压"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = 1000
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CNumRightMove = CType(-21, Long)
        Me.EditConfig_5.CRange = "(0-1000)kPa"
        Me.EditConfig_5.CRangeRightMove = CType(15, Long)
        Me.EditConfig_5.CTrackMax = 1000
        Me.EditConfig_5.CTrackMin = 0
        Me.EditConfig_5.CUnit = "kPa"
        Me.EditConfig_5.CValue = CType(0, Long)
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(24, 37)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(670, 29)
        Me.EditConfig_5.TabIndex = 10
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "转速"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 200
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CNumRightMove = CType(-21, Long)
        Me.EditConfig_4.CRange = "(0-200)%"
        Me.EditConfig_4.CRangeRightMove = CType(15, Long)
        Me.EditConfig_4.CTrackMax = 200
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.CUnit = "%"
        Me.EditConfig_4.CValue = CType(0, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(24, 8)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(670, 29)
        Me.EditConfig_4.TabIndex = 10
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(6, 15)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(313, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 14)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "(1-10)次"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(11, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 14)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "起动次数"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.NumericUpDown2.Location = New System.Drawing.Point(140, 25)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(159, 23)
        Me.NumericUpDown2.TabIndex = 16
        Me.NumericUpDown2.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(822, 355)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "发动机选项"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EditConfig_22)
        Me.Panel1.Controls.Add(Me.CheckBox9)
        Me.Panel1.Controls.Add(Me.CheckBox4)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.ComboBox3)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.EditConfig_10)
        Me.Panel1.Controls.Add(Me.EditConfig_7)
        Me.Panel1.Controls.Add(Me.EditConfig_6)
        Me.Panel1.Controls.Add(Me.EditConfig_15)
        Me.Panel1.Controls.Add(Me.EditConfig_1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(816, 330)
        Me.Panel1.TabIndex = 10
        '
        'EditConfig_22
        '
        Me.EditConfig_22.CName = "ECU源地址"
        Me.EditConfig_22.CNTScale = CType(1, Long)
        Me.EditConfig_22.CNumIncrement = 1
        Me.EditConfig_22.CNumMax = 255
        Me.EditConfig_22.CNumMin = 0
        Me.EditConfig_22.CNumPoint = 0
        Me.EditConfig_22.CNumRightMove = CType(0, Long)
        Me.EditConfig_22.CRange = "(0-255)"
        Me.EditConfig_22.CRangeRightMove = CType(15, Long)
        Me.EditConfig_22.CTrackMax = 255
        Me.EditConfig_22.CTrackMin = 0
        Me.EditConfig_22.CUnit = ""
        Me.EditConfig_22.CValue = CType(3, Long)
        Me.EditConfig_22.CView = "CView"
        Me.EditConfig_22.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_22.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_22.Location = New System.Drawing.Point(10, 298)
        Me.EditConfig_22.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_22.Name = "EditConfig_22"
        Me.EditConfig_22.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_22.TabIndex = 66
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox9.ForeColor = System.Drawing.Color.Black
        Me.CheckBox9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox9.Location = New System.Drawing.Point(586, 35)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(131, 18)
        Me.CheckBox9.TabIndex = 65
        Me.CheckBox9.Text = "ECU报警停机使能"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4.Location = New System.Drawing.Point(11, 7)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(110, 18)
        Me.CheckBox4.TabIndex = 64
        Me.CheckBox4.Text = "越控模式使能"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(423, 34)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(131, 18)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "ECU报警停机使能"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.NumericUpDown1)
        Me.Panel6.Location = New System.Drawing.Point(5, 117)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(721, 27)
        Me.Panel6.TabIndex = 63
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(6, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 14)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "发动机齿数"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(340, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(87, 15)
        Me.Label23.TabIndex = 54
        Me.Label23.Text = "(1.0-300.0)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 1
        Me.NumericUpDown1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown1.Location = New System.Drawing.Point(162, 2)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(159, 23)
        Me.NumericUpDown1.TabIndex = 53
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1180, 0, 0, 65536})
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.NumericUpDown3)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Location = New System.Drawing.Point(5, 87)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(721, 30)
        Me.Panel5.TabIndex = 62
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(535, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 14)
        Me.Label11.TabIndex = 63
        Me.Label11.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(427, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 14)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "W/L频率"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(340, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 15)
        Me.Label8.TabIndex = 61
        Me.Label8.Text = "(0-99.99)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.DecimalPlaces = 2
        Me.NumericUpDown3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.NumericUpDown3.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown3.Location = New System.Drawing.Point(163, 4)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {9999, 0, 0, 131072})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(159, 23)
        Me.NumericUpDown3.TabIndex = 60
        Me.NumericUpDown3.Value = New Decimal(New Integer() {904, 0, 0, 131072})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(6, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 14)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "W/L变比"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(169, 62)
        Me.ComboBox3.MaxDropDownItems = 25
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(222, 22)
        Me.ComboBox3.TabIndex = 58
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(8, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 14)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "速度信号来源"
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "带载转速"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 100
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CNumRightMove = CType(0, Long)
        Me.EditConfig_10.CRange = "(0-100)%"
        Me.EditConfig_10.CRangeRightMove = CType(15, Long)
        Me.EditConfig_10.CTrackMax = 100
        Me.EditConfig_10.CTrackMin = 0
        Me.EditConfig_10.CUnit = "%"
        Me.EditConfig_10.CValue = CType(70, Long)
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_10.Location = New System.Drawing.Point(10, 269)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_10.TabIndex = 56
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "卸荷转速"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 100
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CNumRightMove = CType(0, Long)
        Me.EditConfig_7.CRange = "(0-100)%"
        Me.EditConfig_7.CRangeRightMove = CType(15, Long)
        Me.EditConfig_7.CTrackMax = 100
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.CUnit = "%"
        Me.EditConfig_7.CValue = CType(70, Long)
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_7.Location = New System.Drawing.Point(10, 237)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_7.TabIndex = 56
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "发动机怠速"
        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1
        Me.EditConfig_6.CNumMax = 100
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 0
        Me.EditConfig_6.CNumRightMove = CType(0, Long)
        Me.EditConfig_6.CRange = "(0-100)%"
        Me.EditConfig_6.CRangeRightMove = CType(15, Long)
        Me.EditConfig_6.CTrackMax = 100
        Me.EditConfig_6.CTrackMin = 0
        Me.EditConfig_6.CUnit = "%"
        Me.EditConfig_6.CValue = CType(0, Long)
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_6.Location = New System.Drawing.Point(10, 179)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_6.TabIndex = 56
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "固定怠速设置"
        Me.EditConfig_15.CNTScale = CType(1, Long)
        Me.EditConfig_15.CNumIncrement = 1
        Me.EditConfig_15.CNumMax = 2000
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 0
        Me.EditConfig_15.CNumRightMove = CType(0, Long)
        Me.EditConfig_15.CRange = "(0-2000)r/min"
        Me.EditConfig_15.CRangeRightMove = CType(15, Long)
        Me.EditConfig_15.CTrackMax = 2000
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.CUnit = "r/min"
        Me.EditConfig_15.CValue = CType(0, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_15.Location = New System.Drawing.Point(10, 208)
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_15.TabIndex = 56
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "发动机额定转速"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 6000
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CNumRightMove = CType(0, Long)
        Me.EditConfig_1.CRange = "(0-6000)r/min"
        Me.EditConfig_1.CRangeRightMove = CType(15, Long)
        Me.EditConfig_1.CTrackMax = 6000
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = "r/min"
        Me.EditConfig_1.CValue = CType(0, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = NorleNix.EditConfig_.CVType.CViewNum
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(10, 148)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_1.TabIndex = 56
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(8, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 14)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "发动机类型"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(169, 33)
        Me.ComboBox1.MaxDropDownItems = 25
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(222, 22)
        Me.ComboBox1.TabIndex = 52
        '
        'Frm_Engine
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(904, 1061)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "Frm_Engine"
        Me.Text = "Frm_Engine"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
