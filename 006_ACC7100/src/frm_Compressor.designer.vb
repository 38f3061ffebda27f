<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Compressor
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.EditConfig_39 = New NorleNix.EditConfig_
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.EditConfig_38 = New NorleNix.EditConfig_
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.EditConfig_24 = New NorleNix.EditConfig_
        Me.EditConfig_25 = New NorleNix.EditConfig_
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.EditConfig_22 = New NorleNix.EditConfig_
        Me.EditConfig_23 = New NorleNix.EditConfig_
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.EditConfig_31 = New NorleNix.EditConfig_
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.EditConfig_36 = New NorleNix.EditConfig_
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.EditConfig_29 = New NorleNix.EditConfig_
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.EditConfig_20 = New NorleNix.EditConfig_
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.EditConfig_19 = New NorleNix.EditConfig_
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.EditConfig_32 = New NorleNix.EditConfig_
        Me.EditConfig_33 = New NorleNix.EditConfig_
        Me.EditConfig_34 = New NorleNix.EditConfig_
        Me.EditConfig_35 = New NorleNix.EditConfig_
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.EditConfig_30 = New NorleNix.EditConfig_
        Me.EditConfig_28 = New NorleNix.EditConfig_
        Me.EditConfig_26 = New NorleNix.EditConfig_
        Me.EditConfig_27 = New NorleNix.EditConfig_
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.EditConfig_37 = New NorleNix.EditConfig_
        Me.EditConfig_21 = New NorleNix.EditConfig_
        Me.EditConfig_17 = New NorleNix.EditConfig_
        Me.EditConfig_18 = New NorleNix.EditConfig_
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.EditConfig_7 = New NorleNix.EditConfig_
        Me.EditConfig_8 = New NorleNix.EditConfig_
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EditConfig_14 = New NorleNix.EditConfig_
        Me.EditConfig_13 = New NorleNix.EditConfig_
        Me.EditConfig_12 = New NorleNix.EditConfig_
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.EditConfig_16 = New NorleNix.EditConfig_
        Me.EditConfig_4 = New NorleNix.EditConfig_
        Me.EditConfig_11 = New NorleNix.EditConfig_
        Me.EditConfig_10 = New NorleNix.EditConfig_
        Me.EditConfig_9 = New NorleNix.EditConfig_
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.EditConfig_6 = New NorleNix.EditConfig_
        Me.EditConfig_5 = New NorleNix.EditConfig_
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.EditConfig_15 = New NorleNix.EditConfig_
        Me.EditConfig_1 = New NorleNix.EditConfig_
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.EditConfig_3 = New NorleNix.EditConfig_
        Me.EditConfig_2 = New NorleNix.EditConfig_
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel2.Controls.Add(Me.GroupBox19)
        Me.Panel2.Controls.Add(Me.GroupBox18)
        Me.Panel2.Controls.Add(Me.GroupBox17)
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Controls.Add(Me.GroupBox9)
        Me.Panel2.Controls.Add(Me.GroupBox15)
        Me.Panel2.Controls.Add(Me.GroupBox13)
        Me.Panel2.Controls.Add(Me.GroupBox16)
        Me.Panel2.Controls.Add(Me.GroupBox12)
        Me.Panel2.Controls.Add(Me.GroupBox8)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox14)
        Me.Panel2.Controls.Add(Me.GroupBox11)
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox6)
        Me.Panel2.Controls.Add(Me.GroupBox7)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Location = New System.Drawing.Point(10, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(748, 2200)
        Me.Panel2.TabIndex = 28
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.CheckBox17)
        Me.GroupBox19.Controls.Add(Me.Panel18)
        Me.GroupBox19.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox19.Location = New System.Drawing.Point(7, 2093)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(735, 95)
        Me.GroupBox19.TabIndex = 90
        Me.GroupBox19.TabStop = False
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
        Me.CheckBox17.Size = New System.Drawing.Size(180, 20)
        Me.CheckBox17.TabIndex = 26
        Me.CheckBox17.Text = "启动放空阀输出使能"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.ComboBox4)
        Me.Panel18.Controls.Add(Me.Label6)
        Me.Panel18.Controls.Add(Me.EditConfig_39)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel18.Location = New System.Drawing.Point(3, 19)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(729, 73)
        Me.Panel18.TabIndex = 26
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(165, 40)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(175, 22)
        Me.ComboBox4.TabIndex = 70
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(9, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 14)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "传感器关联"
        '
        'EditConfig_39
        '
        Me.EditConfig_39.CName = "温度设置值"
        Me.EditConfig_39.CNTScale = 1
        Me.EditConfig_39.CNumIncrement = 1
        Me.EditConfig_39.CNumMax = 100
        Me.EditConfig_39.CNumMin = 0
        Me.EditConfig_39.CNumPoint = 0
        Me.EditConfig_39.CNumRightMove = 30
        Me.EditConfig_39.CRange = "(0-100)℃"
        Me.EditConfig_39.CRangeRightMove = 0
        Me.EditConfig_39.CTrackMax = 100
        Me.EditConfig_39.CTrackMin = 0
        Me.EditConfig_39.CUnit = "℃"
        Me.EditConfig_39.CValue = 1
        Me.EditConfig_39.CView = "CView"
        Me.EditConfig_39.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_39.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_39.Location = New System.Drawing.Point(8, 6)
        Me.EditConfig_39.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_39.Name = "EditConfig_39"
        Me.EditConfig_39.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_39.TabIndex = 11
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Panel17)
        Me.GroupBox18.Controls.Add(Me.CheckBox15)
        Me.GroupBox18.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox18.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox18.Location = New System.Drawing.Point(7, 2000)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(735, 77)
        Me.GroupBox18.TabIndex = 89
        Me.GroupBox18.TabStop = False
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.EditConfig_38)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(3, 22)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(729, 52)
        Me.Panel17.TabIndex = 66
        '
        'EditConfig_38
        '
        Me.EditConfig_38.CName = "最小打开压力"
        Me.EditConfig_38.CNTScale = 1
        Me.EditConfig_38.CNumIncrement = 1
        Me.EditConfig_38.CNumMax = 9000
        Me.EditConfig_38.CNumMin = 0
        Me.EditConfig_38.CNumPoint = 0
        Me.EditConfig_38.CNumRightMove = 25
        Me.EditConfig_38.CRange = "(0-9000)kPa"
        Me.EditConfig_38.CRangeRightMove = 10
        Me.EditConfig_38.CTrackMax = 9000
        Me.EditConfig_38.CTrackMin = 0
        Me.EditConfig_38.CUnit = "kPa"
        Me.EditConfig_38.CValue = 5
        Me.EditConfig_38.CView = "CView"
        Me.EditConfig_38.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_38.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_38.Location = New System.Drawing.Point(8, 11)
        Me.EditConfig_38.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_38.Name = "EditConfig_38"
        Me.EditConfig_38.Size = New System.Drawing.Size(716, 29)
        Me.EditConfig_38.TabIndex = 57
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
        Me.CheckBox15.Size = New System.Drawing.Size(78, 20)
        Me.CheckBox15.TabIndex = 65
        Me.CheckBox15.Text = "放空阀"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Panel16)
        Me.GroupBox17.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox17.Location = New System.Drawing.Point(7, 1887)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(735, 97)
        Me.GroupBox17.TabIndex = 73
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "调速设置"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.ComboBox3)
        Me.Panel16.Controls.Add(Me.Label5)
        Me.Panel16.Controls.Add(Me.Button2)
        Me.Panel16.Controls.Add(Me.Label4)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel16.Location = New System.Drawing.Point(3, 22)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(729, 72)
        Me.Panel16.TabIndex = 26
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(165, 9)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(209, 22)
        Me.ComboBox3.TabIndex = 72
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(9, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 14)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "发动机调速选择"
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.曲线
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(166, 39)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(38, 24)
        Me.Button2.TabIndex = 70
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(9, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 14)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "容调曲线"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox10)
        Me.GroupBox10.Controls.Add(Me.Panel9)
        Me.GroupBox10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox10.Location = New System.Drawing.Point(7, 493)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(735, 88)
        Me.GroupBox10.TabIndex = 72
        Me.GroupBox10.TabStop = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Checked = True
        Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox10.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox10.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(146, 20)
        Me.CheckBox10.TabIndex = 26
        Me.CheckBox10.Text = "自动排水阀控制"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.EditConfig_24)
        Me.Panel9.Controls.Add(Me.EditConfig_25)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel9.Location = New System.Drawing.Point(3, 19)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(729, 66)
        Me.Panel9.TabIndex = 26
        '
        'EditConfig_24
        '
        Me.EditConfig_24.CName = "输出时间"
        Me.EditConfig_24.CNTScale = 1
        Me.EditConfig_24.CNumIncrement = 1
        Me.EditConfig_24.CNumMax = 3600
        Me.EditConfig_24.CNumMin = 0
        Me.EditConfig_24.CNumPoint = 0
        Me.EditConfig_24.CNumRightMove = 30
        Me.EditConfig_24.CRange = "(0-3600)s"
        Me.EditConfig_24.CRangeRightMove = 0
        Me.EditConfig_24.CTrackMax = 3600
        Me.EditConfig_24.CTrackMin = 0
        Me.EditConfig_24.CUnit = "s"
        Me.EditConfig_24.CValue = 0
        Me.EditConfig_24.CView = "CView"
        Me.EditConfig_24.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_24.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_24.Location = New System.Drawing.Point(11, 3)
        Me.EditConfig_24.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_24.Name = "EditConfig_24"
        Me.EditConfig_24.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_24.TabIndex = 10
        '
        'EditConfig_25
        '
        Me.EditConfig_25.CName = "间隔时间"
        Me.EditConfig_25.CNTScale = 1
        Me.EditConfig_25.CNumIncrement = 1
        Me.EditConfig_25.CNumMax = 36000
        Me.EditConfig_25.CNumMin = 0
        Me.EditConfig_25.CNumPoint = 0
        Me.EditConfig_25.CNumRightMove = 30
        Me.EditConfig_25.CRange = "(0-36000)s"
        Me.EditConfig_25.CRangeRightMove = 0
        Me.EditConfig_25.CTrackMax = 36000
        Me.EditConfig_25.CTrackMin = 0
        Me.EditConfig_25.CUnit = "s"
        Me.EditConfig_25.CValue = 0
        Me.EditConfig_25.CView = "CView"
        Me.EditConfig_25.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_25.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_25.Location = New System.Drawing.Point(11, 32)
        Me.EditConfig_25.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_25.Name = "EditConfig_25"
        Me.EditConfig_25.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_25.TabIndex = 10
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox9)
        Me.GroupBox9.Controls.Add(Me.Panel7)
        Me.GroupBox9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox9.Location = New System.Drawing.Point(7, 395)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(735, 88)
        Me.GroupBox9.TabIndex = 71
        Me.GroupBox9.TabStop = False
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Checked = True
        Me.CheckBox9.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox9.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox9.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox9.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(146, 20)
        Me.CheckBox9.TabIndex = 26
        Me.CheckBox9.Text = "自动排水阀控制"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.EditConfig_22)
        Me.Panel7.Controls.Add(Me.EditConfig_23)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel7.Location = New System.Drawing.Point(3, 19)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(729, 66)
        Me.Panel7.TabIndex = 26
        '
        'EditConfig_22
        '
        Me.EditConfig_22.CName = "输出时间"
        Me.EditConfig_22.CNTScale = 1
        Me.EditConfig_22.CNumIncrement = 1
        Me.EditConfig_22.CNumMax = 3600
        Me.EditConfig_22.CNumMin = 0
        Me.EditConfig_22.CNumPoint = 0
        Me.EditConfig_22.CNumRightMove = 30
        Me.EditConfig_22.CRange = "(0-3600)s"
        Me.EditConfig_22.CRangeRightMove = 0
        Me.EditConfig_22.CTrackMax = 3600
        Me.EditConfig_22.CTrackMin = 0
        Me.EditConfig_22.CUnit = "s"
        Me.EditConfig_22.CValue = 0
        Me.EditConfig_22.CView = "CView"
        Me.EditConfig_22.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_22.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_22.Location = New System.Drawing.Point(11, 3)
        Me.EditConfig_22.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_22.Name = "EditConfig_22"
        Me.EditConfig_22.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_22.TabIndex = 10
        '
        'EditConfig_23
        '
        Me.EditConfig_23.CName = "间隔时间"
        Me.EditConfig_23.CNTScale = 1
        Me.EditConfig_23.CNumIncrement = 1
        Me.EditConfig_23.CNumMax = 36000
        Me.EditConfig_23.CNumMin = 0
        Me.EditConfig_23.CNumPoint = 0
        Me.EditConfig_23.CNumRightMove = 30
        Me.EditConfig_23.CRange = "(0-36000)s"
        Me.EditConfig_23.CRangeRightMove = 0
        Me.EditConfig_23.CTrackMax = 36000
        Me.EditConfig_23.CTrackMin = 0
        Me.EditConfig_23.CUnit = "s"
        Me.EditConfig_23.CValue = 0
        Me.EditConfig_23.CView = "CView"
        Me.EditConfig_23.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_23.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_23.Location = New System.Drawing.Point(11, 32)
        Me.EditConfig_23.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_23.Name = "EditConfig_23"
        Me.EditConfig_23.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_23.TabIndex = 10
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Panel14)
        Me.GroupBox15.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox15.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox15.Location = New System.Drawing.Point(7, 1709)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(735, 62)
        Me.GroupBox15.TabIndex = 70
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "升压曲线设置"
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Button1)
        Me.Panel14.Controls.Add(Me.Label2)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel14.Location = New System.Drawing.Point(3, 22)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(729, 37)
        Me.Panel14.TabIndex = 26
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.曲线
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(169, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(38, 24)
        Me.Button1.TabIndex = 70
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 14)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "升压曲线"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Panel12)
        Me.GroupBox13.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox13.Location = New System.Drawing.Point(7, 1466)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(735, 62)
        Me.GroupBox13.TabIndex = 70
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "排气压力差设置"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.EditConfig_31)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel12.Location = New System.Drawing.Point(3, 22)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(729, 37)
        Me.Panel12.TabIndex = 26
        '
        'EditConfig_31
        '
        Me.EditConfig_31.CName = "设置值"
        Me.EditConfig_31.CNTScale = 1
        Me.EditConfig_31.CNumIncrement = 1
        Me.EditConfig_31.CNumMax = 30000
        Me.EditConfig_31.CNumMin = 0
        Me.EditConfig_31.CNumPoint = 0
        Me.EditConfig_31.CNumRightMove = 30
        Me.EditConfig_31.CRange = "(0-30000)kPa"
        Me.EditConfig_31.CRangeRightMove = 0
        Me.EditConfig_31.CTrackMax = 30000
        Me.EditConfig_31.CTrackMin = 0
        Me.EditConfig_31.CUnit = "kPa"
        Me.EditConfig_31.CValue = 1
        Me.EditConfig_31.CView = "CView"
        Me.EditConfig_31.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_31.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_31.Location = New System.Drawing.Point(15, 4)
        Me.EditConfig_31.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_31.Name = "EditConfig_31"
        Me.EditConfig_31.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_31.TabIndex = 10
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox14)
        Me.GroupBox16.Controls.Add(Me.Panel15)
        Me.GroupBox16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox16.Location = New System.Drawing.Point(7, 1782)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(735, 95)
        Me.GroupBox16.TabIndex = 70
        Me.GroupBox16.TabStop = False
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox14.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox14.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(197, 20)
        Me.CheckBox14.TabIndex = 26
        Me.CheckBox14.Text = "开机怠速延时关联温度"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.ComboBox2)
        Me.Panel15.Controls.Add(Me.Label3)
        Me.Panel15.Controls.Add(Me.EditConfig_36)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel15.Location = New System.Drawing.Point(3, 19)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(729, 73)
        Me.Panel15.TabIndex = 26
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(165, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(175, 22)
        Me.ComboBox2.TabIndex = 70
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(9, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 14)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "传感器关联"
        '
        'EditConfig_36
        '
        Me.EditConfig_36.CName = "温度设置值"
        Me.EditConfig_36.CNTScale = 1
        Me.EditConfig_36.CNumIncrement = 1
        Me.EditConfig_36.CNumMax = 100
        Me.EditConfig_36.CNumMin = 0
        Me.EditConfig_36.CNumPoint = 0
        Me.EditConfig_36.CNumRightMove = 30
        Me.EditConfig_36.CRange = "(0-100)℃"
        Me.EditConfig_36.CRangeRightMove = 0
        Me.EditConfig_36.CTrackMax = 100
        Me.EditConfig_36.CTrackMin = 0
        Me.EditConfig_36.CUnit = "℃"
        Me.EditConfig_36.CValue = 1
        Me.EditConfig_36.CView = "CView"
        Me.EditConfig_36.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_36.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_36.Location = New System.Drawing.Point(8, 6)
        Me.EditConfig_36.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_36.Name = "EditConfig_36"
        Me.EditConfig_36.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_36.TabIndex = 11
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.CheckBox12)
        Me.GroupBox12.Controls.Add(Me.Panel11)
        Me.GroupBox12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox12.Location = New System.Drawing.Point(7, 1391)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(735, 62)
        Me.GroupBox12.TabIndex = 70
        Me.GroupBox12.TabStop = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Checked = True
        Me.CheckBox12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox12.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox12.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox12.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(163, 20)
        Me.CheckBox12.TabIndex = 26
        Me.CheckBox12.Text = "目标压力补偿使能"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.EditConfig_29)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel11.Location = New System.Drawing.Point(3, 19)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(729, 40)
        Me.Panel11.TabIndex = 26
        '
        'EditConfig_29
        '
        Me.EditConfig_29.CName = "补偿系数"
        Me.EditConfig_29.CNTScale = 10
        Me.EditConfig_29.CNumIncrement = 0.1
        Me.EditConfig_29.CNumMax = 10
        Me.EditConfig_29.CNumMin = 0
        Me.EditConfig_29.CNumPoint = 1
        Me.EditConfig_29.CNumRightMove = 30
        Me.EditConfig_29.CRange = "(0-10.0)"
        Me.EditConfig_29.CRangeRightMove = 0
        Me.EditConfig_29.CTrackMax = 100
        Me.EditConfig_29.CTrackMin = 0
        Me.EditConfig_29.CUnit = ""
        Me.EditConfig_29.CValue = 1
        Me.EditConfig_29.CView = "CView"
        Me.EditConfig_29.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_29.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_29.Location = New System.Drawing.Point(11, 6)
        Me.EditConfig_29.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_29.Name = "EditConfig_29"
        Me.EditConfig_29.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_29.TabIndex = 10
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBox8)
        Me.GroupBox8.Controls.Add(Me.Panel6)
        Me.GroupBox8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox8.Location = New System.Drawing.Point(7, 1131)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(735, 62)
        Me.GroupBox8.TabIndex = 70
        Me.GroupBox8.TabStop = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox8.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox8.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(180, 20)
        Me.CheckBox8.TabIndex = 26
        Me.CheckBox8.Text = "排气压力高禁止开机"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.EditConfig_20)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel6.Location = New System.Drawing.Point(3, 19)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(729, 40)
        Me.Panel6.TabIndex = 26
        '
        'EditConfig_20
        '
        Me.EditConfig_20.CName = "设置值"
        Me.EditConfig_20.CNTScale = 1
        Me.EditConfig_20.CNumIncrement = 1
        Me.EditConfig_20.CNumMax = 30000
        Me.EditConfig_20.CNumMin = 0
        Me.EditConfig_20.CNumPoint = 0
        Me.EditConfig_20.CNumRightMove = 30
        Me.EditConfig_20.CRange = "(0-30000)℃"
        Me.EditConfig_20.CRangeRightMove = 0
        Me.EditConfig_20.CTrackMax = 30000
        Me.EditConfig_20.CTrackMin = 0
        Me.EditConfig_20.CUnit = "℃"
        Me.EditConfig_20.CValue = 1
        Me.EditConfig_20.CView = "CView"
        Me.EditConfig_20.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_20.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_20.Location = New System.Drawing.Point(11, 4)
        Me.EditConfig_20.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_20.TabIndex = 10
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox7)
        Me.GroupBox5.Controls.Add(Me.Panel5)
        Me.GroupBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 1060)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(735, 62)
        Me.GroupBox5.TabIndex = 69
        Me.GroupBox5.TabStop = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox7.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox7.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(180, 20)
        Me.CheckBox7.TabIndex = 26
        Me.CheckBox7.Text = "排气压力高禁止开机"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.EditConfig_19)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel5.Location = New System.Drawing.Point(3, 19)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(729, 40)
        Me.Panel5.TabIndex = 26
        '
        'EditConfig_19
        '
        Me.EditConfig_19.CName = "设置值"
        Me.EditConfig_19.CNTScale = 1
        Me.EditConfig_19.CNumIncrement = 1
        Me.EditConfig_19.CNumMax = 1000
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumPoint = 0
        Me.EditConfig_19.CNumRightMove = 30
        Me.EditConfig_19.CRange = "(0-1000)kPa"
        Me.EditConfig_19.CRangeRightMove = 0
        Me.EditConfig_19.CTrackMax = 1000
        Me.EditConfig_19.CTrackMin = 0
        Me.EditConfig_19.CUnit = "kPa"
        Me.EditConfig_19.CValue = 1
        Me.EditConfig_19.CView = "CView"
        Me.EditConfig_19.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_19.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_19.Location = New System.Drawing.Point(11, 4)
        Me.EditConfig_19.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_19.TabIndex = 10
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.CheckBox13)
        Me.GroupBox14.Controls.Add(Me.Panel13)
        Me.GroupBox14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox14.Location = New System.Drawing.Point(7, 1541)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(735, 155)
        Me.GroupBox14.TabIndex = 68
        Me.GroupBox14.TabStop = False
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Checked = True
        Me.CheckBox13.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox13.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox13.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox13.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(197, 20)
        Me.CheckBox13.TabIndex = 26
        Me.CheckBox13.Text = "额定转速智能设置使能"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.EditConfig_32)
        Me.Panel13.Controls.Add(Me.EditConfig_33)
        Me.Panel13.Controls.Add(Me.EditConfig_34)
        Me.Panel13.Controls.Add(Me.EditConfig_35)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel13.Location = New System.Drawing.Point(3, 19)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(729, 133)
        Me.Panel13.TabIndex = 26
        '
        'EditConfig_32
        '
        Me.EditConfig_32.CName = "对应转速"
        Me.EditConfig_32.CNTScale = 1
        Me.EditConfig_32.CNumIncrement = 1
        Me.EditConfig_32.CNumMax = 6000
        Me.EditConfig_32.CNumMin = 0
        Me.EditConfig_32.CNumPoint = 0
        Me.EditConfig_32.CNumRightMove = 30
        Me.EditConfig_32.CRange = "(0-6000)r/min"
        Me.EditConfig_32.CRangeRightMove = 0
        Me.EditConfig_32.CTrackMax = 6000
        Me.EditConfig_32.CTrackMin = 0
        Me.EditConfig_32.CUnit = "r/min"
        Me.EditConfig_32.CValue = 0
        Me.EditConfig_32.CView = "CView"
        Me.EditConfig_32.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_32.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_32.Location = New System.Drawing.Point(11, 94)
        Me.EditConfig_32.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_32.Name = "EditConfig_32"
        Me.EditConfig_32.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_32.TabIndex = 12
        '
        'EditConfig_33
        '
        Me.EditConfig_33.CName = "压力下限"
        Me.EditConfig_33.CNTScale = 1
        Me.EditConfig_33.CNumIncrement = 1
        Me.EditConfig_33.CNumMax = 30000
        Me.EditConfig_33.CNumMin = 0
        Me.EditConfig_33.CNumPoint = 0
        Me.EditConfig_33.CNumRightMove = 30
        Me.EditConfig_33.CRange = "(0-30000)kPa"
        Me.EditConfig_33.CRangeRightMove = 0
        Me.EditConfig_33.CTrackMax = 30000
        Me.EditConfig_33.CTrackMin = 0
        Me.EditConfig_33.CUnit = "kPa"
        Me.EditConfig_33.CValue = 0
        Me.EditConfig_33.CView = "CView"
        Me.EditConfig_33.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_33.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_33.Location = New System.Drawing.Point(11, 65)
        Me.EditConfig_33.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_33.Name = "EditConfig_33"
        Me.EditConfig_33.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_33.TabIndex = 12
        '
        'EditConfig_34
        '
        Me.EditConfig_34.CName = "压力上限"
        Me.EditConfig_34.CNTScale = 1
        Me.EditConfig_34.CNumIncrement = 1
        Me.EditConfig_34.CNumMax = 30000
        Me.EditConfig_34.CNumMin = 0
        Me.EditConfig_34.CNumPoint = 0
        Me.EditConfig_34.CNumRightMove = 30
        Me.EditConfig_34.CRange = "(0-30000)kPa"
        Me.EditConfig_34.CRangeRightMove = 0
        Me.EditConfig_34.CTrackMax = 30000
        Me.EditConfig_34.CTrackMin = 0
        Me.EditConfig_34.CUnit = "kPa"
        Me.EditConfig_34.CValue = 0
        Me.EditConfig_34.CView = "CView"
        Me.EditConfig_34.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_34.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_34.Location = New System.Drawing.Point(11, 3)
        Me.EditConfig_34.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_34.Name = "EditConfig_34"
        Me.EditConfig_34.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_34.TabIndex = 12
        '
        'EditConfig_35
        '
        Me.EditConfig_35.CName = "对应转速"
        Me.EditConfig_35.CNTScale = 1
        Me.EditConfig_35.CNumIncrement = 1
        Me.EditConfig_35.CNumMax = 6000
        Me.EditConfig_35.CNumMin = 0
        Me.EditConfig_35.CNumPoint = 0
        Me.EditConfig_35.CNumRightMove = 30
        Me.EditConfig_35.CRange = "(0-6000)r/min"
        Me.EditConfig_35.CRangeRightMove = 0
        Me.EditConfig_35.CTrackMax = 6000
        Me.EditConfig_35.CTrackMin = 0
        Me.EditConfig_35.CUnit = "r/min"
        Me.EditConfig_35.CValue = 0
        Me.EditConfig_35.CView = "CView"
        Me.EditConfig_35.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_35.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_35.Location = New System.Drawing.Point(11, 34)
        Me.EditConfig_35.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_35.Name = "EditConfig_35"
        Me.EditConfig_35.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_35.TabIndex = 10
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox11)
        Me.GroupBox11.Controls.Add(Me.Panel10)
        Me.GroupBox11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox11.Location = New System.Drawing.Point(7, 1204)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(735, 178)
        Me.GroupBox11.TabIndex = 68
        Me.GroupBox11.TabStop = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Checked = True
        Me.CheckBox11.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox11.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox11.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox11.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(163, 20)
        Me.CheckBox11.TabIndex = 26
        Me.CheckBox11.Text = "自动待机控制使能"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.ComboBox1)
        Me.Panel10.Controls.Add(Me.Label1)
        Me.Panel10.Controls.Add(Me.EditConfig_30)
        Me.Panel10.Controls.Add(Me.EditConfig_28)
        Me.Panel10.Controls.Add(Me.EditConfig_26)
        Me.Panel10.Controls.Add(Me.EditConfig_27)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel10.Location = New System.Drawing.Point(3, 19)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(729, 156)
        Me.Panel10.TabIndex = 26
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(169, 126)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(175, 22)
        Me.ComboBox1.TabIndex = 70
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(12, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 14)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "压力传感器关联"
        '
        'EditConfig_30
        '
        Me.EditConfig_30.CName = "自动停机压力"
        Me.EditConfig_30.CNTScale = 1
        Me.EditConfig_30.CNumIncrement = 1
        Me.EditConfig_30.CNumMax = 200
        Me.EditConfig_30.CNumMin = 0
        Me.EditConfig_30.CNumPoint = 0
        Me.EditConfig_30.CNumRightMove = 30
        Me.EditConfig_30.CRange = "(0-200)%"
        Me.EditConfig_30.CRangeRightMove = 0
        Me.EditConfig_30.CTrackMax = 200
        Me.EditConfig_30.CTrackMin = 0
        Me.EditConfig_30.CUnit = "%"
        Me.EditConfig_30.CValue = 0
        Me.EditConfig_30.CView = "CView"
        Me.EditConfig_30.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_30.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_30.Location = New System.Drawing.Point(12, 94)
        Me.EditConfig_30.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_30.Name = "EditConfig_30"
        Me.EditConfig_30.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_30.TabIndex = 12
        '
        'EditConfig_28
        '
        Me.EditConfig_28.CName = "延时"
        Me.EditConfig_28.CNTScale = 1
        Me.EditConfig_28.CNumIncrement = 1
        Me.EditConfig_28.CNumMax = 3600
        Me.EditConfig_28.CNumMin = 0
        Me.EditConfig_28.CNumPoint = 0
        Me.EditConfig_28.CNumRightMove = 30
        Me.EditConfig_28.CRange = "(0-3600)s"
        Me.EditConfig_28.CRangeRightMove = 0
        Me.EditConfig_28.CTrackMax = 3600
        Me.EditConfig_28.CTrackMin = 0
        Me.EditConfig_28.CUnit = "s"
        Me.EditConfig_28.CValue = 0
        Me.EditConfig_28.CView = "CView"
        Me.EditConfig_28.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_28.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_28.Location = New System.Drawing.Point(11, 65)
        Me.EditConfig_28.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_28.Name = "EditConfig_28"
        Me.EditConfig_28.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_28.TabIndex = 12
        '
        'EditConfig_26
        '
        Me.EditConfig_26.CName = "待机延时"
        Me.EditConfig_26.CNTScale = 1
        Me.EditConfig_26.CNumIncrement = 1
        Me.EditConfig_26.CNumMax = 3600
        Me.EditConfig_26.CNumMin = 0
        Me.EditConfig_26.CNumPoint = 0
        Me.EditConfig_26.CNumRightMove = 30
        Me.EditConfig_26.CRange = "(0-3600)s"
        Me.EditConfig_26.CRangeRightMove = 0
        Me.EditConfig_26.CTrackMax = 3600
        Me.EditConfig_26.CTrackMin = 0
        Me.EditConfig_26.CUnit = "s"
        Me.EditConfig_26.CValue = 0
        Me.EditConfig_26.CView = "CView"
        Me.EditConfig_26.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_26.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_26.Location = New System.Drawing.Point(11, 3)
        Me.EditConfig_26.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_26.Name = "EditConfig_26"
        Me.EditConfig_26.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_26.TabIndex = 12
        '
        'EditConfig_27
        '
        Me.EditConfig_27.CName = "启动压力"
        Me.EditConfig_27.CNTScale = 1
        Me.EditConfig_27.CNumIncrement = 1
        Me.EditConfig_27.CNumMax = 200
        Me.EditConfig_27.CNumMin = 0
        Me.EditConfig_27.CNumPoint = 0
        Me.EditConfig_27.CNumRightMove = 30
        Me.EditConfig_27.CRange = "(0-200)%"
        Me.EditConfig_27.CRangeRightMove = 0
        Me.EditConfig_27.CTrackMax = 200
        Me.EditConfig_27.CTrackMin = 0
        Me.EditConfig_27.CUnit = "%"
        Me.EditConfig_27.CValue = 0
        Me.EditConfig_27.CView = "CView"
        Me.EditConfig_27.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_27.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_27.Location = New System.Drawing.Point(11, 34)
        Me.EditConfig_27.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_27.Name = "EditConfig_27"
        Me.EditConfig_27.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_27.TabIndex = 10
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox5)
        Me.GroupBox4.Controls.Add(Me.Panel4)
        Me.GroupBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 905)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(735, 147)
        Me.GroupBox4.TabIndex = 68
        Me.GroupBox4.TabStop = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox5.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox5.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(146, 20)
        Me.CheckBox5.TabIndex = 26
        Me.CheckBox5.Text = "自动排水阀控制"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EditConfig_37)
        Me.Panel4.Controls.Add(Me.EditConfig_21)
        Me.Panel4.Controls.Add(Me.EditConfig_17)
        Me.Panel4.Controls.Add(Me.EditConfig_18)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel4.Location = New System.Drawing.Point(3, 19)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(729, 125)
        Me.Panel4.TabIndex = 26
        '
        'EditConfig_37
        '
        Me.EditConfig_37.CName = "输出时间"
        Me.EditConfig_37.CNTScale = 1
        Me.EditConfig_37.CNumIncrement = 1
        Me.EditConfig_37.CNumMax = 6000
        Me.EditConfig_37.CNumMin = 0
        Me.EditConfig_37.CNumPoint = 0
        Me.EditConfig_37.CNumRightMove = 30
        Me.EditConfig_37.CRange = "(0-6000)r/min"
        Me.EditConfig_37.CRangeRightMove = 0
        Me.EditConfig_37.CTrackMax = 6000
        Me.EditConfig_37.CTrackMin = 0
        Me.EditConfig_37.CUnit = "r/min"
        Me.EditConfig_37.CValue = 0
        Me.EditConfig_37.CView = "CView"
        Me.EditConfig_37.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_37.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_37.Location = New System.Drawing.Point(12, 90)
        Me.EditConfig_37.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_37.Name = "EditConfig_37"
        Me.EditConfig_37.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_37.TabIndex = 13
        '
        'EditConfig_21
        '
        Me.EditConfig_21.CName = "延时值"
        Me.EditConfig_21.CNTScale = 1
        Me.EditConfig_21.CNumIncrement = 1
        Me.EditConfig_21.CNumMax = 3600
        Me.EditConfig_21.CNumMin = 0
        Me.EditConfig_21.CNumPoint = 0
        Me.EditConfig_21.CNumRightMove = 30
        Me.EditConfig_21.CRange = "(0-3600)s"
        Me.EditConfig_21.CRangeRightMove = 0
        Me.EditConfig_21.CTrackMax = 3600
        Me.EditConfig_21.CTrackMin = 0
        Me.EditConfig_21.CUnit = "s"
        Me.EditConfig_21.CValue = 0
        Me.EditConfig_21.CView = "CView"
        Me.EditConfig_21.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_21.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_21.Location = New System.Drawing.Point(12, 61)
        Me.EditConfig_21.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_21.TabIndex = 12
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "输出时间"
        Me.EditConfig_17.CNTScale = 1
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = 6000
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = 0
        Me.EditConfig_17.CNumRightMove = 30
        Me.EditConfig_17.CRange = "(0-6000)r/min"
        Me.EditConfig_17.CRangeRightMove = 0
        Me.EditConfig_17.CTrackMax = 6000
        Me.EditConfig_17.CTrackMin = 0
        Me.EditConfig_17.CUnit = "r/min"
        Me.EditConfig_17.CValue = 0
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_17.Location = New System.Drawing.Point(11, 3)
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_17.TabIndex = 10
        '
        'EditConfig_18
        '
        Me.EditConfig_18.CName = "间隔时间"
        Me.EditConfig_18.CNTScale = 1
        Me.EditConfig_18.CNumIncrement = 1
        Me.EditConfig_18.CNumMax = 30000
        Me.EditConfig_18.CNumMin = 0
        Me.EditConfig_18.CNumPoint = 0
        Me.EditConfig_18.CNumRightMove = 30
        Me.EditConfig_18.CRange = "(0-30000)kPa"
        Me.EditConfig_18.CRangeRightMove = 0
        Me.EditConfig_18.CTrackMax = 30000
        Me.EditConfig_18.CTrackMin = 0
        Me.EditConfig_18.CUnit = "kPa"
        Me.EditConfig_18.CValue = 0
        Me.EditConfig_18.CView = "CView"
        Me.EditConfig_18.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_18.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_18.Location = New System.Drawing.Point(11, 32)
        Me.EditConfig_18.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_18.TabIndex = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 297)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(735, 88)
        Me.GroupBox3.TabIndex = 67
        Me.GroupBox3.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox2.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(146, 20)
        Me.CheckBox2.TabIndex = 26
        Me.CheckBox2.Text = "自动排水阀控制"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.EditConfig_7)
        Me.Panel3.Controls.Add(Me.EditConfig_8)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel3.Location = New System.Drawing.Point(3, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(729, 66)
        Me.Panel3.TabIndex = 26
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "输出时间"
        Me.EditConfig_7.CNTScale = 1
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 3600
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CNumRightMove = 30
        Me.EditConfig_7.CRange = "(0-3600)s"
        Me.EditConfig_7.CRangeRightMove = 0
        Me.EditConfig_7.CTrackMax = 3600
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.CUnit = "s"
        Me.EditConfig_7.CValue = 0
        Me.EditConfig_7.CView = "CView"
        Me.EditConfig_7.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_7.Location = New System.Drawing.Point(11, 3)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_7.TabIndex = 10
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "间隔时间"
        Me.EditConfig_8.CNTScale = 1
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 36000
        Me.EditConfig_8.CNumMin = 0
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CNumRightMove = 30
        Me.EditConfig_8.CRange = "(0-36000)s"
        Me.EditConfig_8.CRangeRightMove = 0
        Me.EditConfig_8.CTrackMax = 36000
        Me.EditConfig_8.CTrackMin = 0
        Me.EditConfig_8.CUnit = "s"
        Me.EditConfig_8.CValue = 0
        Me.EditConfig_8.CView = "CView"
        Me.EditConfig_8.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_8.Location = New System.Drawing.Point(11, 32)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_8.TabIndex = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 780)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(735, 116)
        Me.GroupBox2.TabIndex = 67
        Me.GroupBox2.TabStop = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = True
        Me.CheckBox4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox4.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox4.Location = New System.Drawing.Point(12, -2)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(129, 20)
        Me.CheckBox4.TabIndex = 26
        Me.CheckBox4.Text = "超压自动卸载"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EditConfig_14)
        Me.Panel1.Controls.Add(Me.EditConfig_13)
        Me.Panel1.Controls.Add(Me.EditConfig_12)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel1.Location = New System.Drawing.Point(3, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(729, 94)
        Me.Panel1.TabIndex = 26
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "延时值"
        Me.EditConfig_14.CNTScale = 1
        Me.EditConfig_14.CNumIncrement = 1
        Me.EditConfig_14.CNumMax = 3600
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0
        Me.EditConfig_14.CNumRightMove = 30
        Me.EditConfig_14.CRange = "(0-3600)s"
        Me.EditConfig_14.CRangeRightMove = 0
        Me.EditConfig_14.CTrackMax = 3600
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.CUnit = "s"
        Me.EditConfig_14.CValue = 0
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(12, 63)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_14.TabIndex = 10
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "返回值"
        Me.EditConfig_13.CNTScale = 1
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 200
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CNumRightMove = 30
        Me.EditConfig_13.CRange = "(0-200)%"
        Me.EditConfig_13.CRangeRightMove = 0
        Me.EditConfig_13.CTrackMax = 200
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.CUnit = "%"
        Me.EditConfig_13.CValue = 0
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_13.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_13.Location = New System.Drawing.Point(12, 34)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_13.TabIndex = 10
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "设置值"
        Me.EditConfig_12.CNTScale = 1
        Me.EditConfig_12.CNumIncrement = 1
        Me.EditConfig_12.CNumMax = 200
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumPoint = 0
        Me.EditConfig_12.CNumRightMove = 30
        Me.EditConfig_12.CRange = "(0-200)%"
        Me.EditConfig_12.CRangeRightMove = 0
        Me.EditConfig_12.CTrackMax = 200
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.CUnit = "%"
        Me.EditConfig_12.CValue = 0
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_12.Location = New System.Drawing.Point(12, 5)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_12.TabIndex = 10
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.Panel8)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 591)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(735, 179)
        Me.GroupBox6.TabIndex = 67
        Me.GroupBox6.TabStop = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Checked = True
        Me.CheckBox3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox3.Location = New System.Drawing.Point(12, -1)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(146, 20)
        Me.CheckBox3.TabIndex = 26
        Me.CheckBox3.Text = "负载率过高保护"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.EditConfig_16)
        Me.Panel8.Controls.Add(Me.EditConfig_4)
        Me.Panel8.Controls.Add(Me.EditConfig_11)
        Me.Panel8.Controls.Add(Me.EditConfig_10)
        Me.Panel8.Controls.Add(Me.EditConfig_9)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel8.Location = New System.Drawing.Point(3, 19)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(729, 157)
        Me.Panel8.TabIndex = 26
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "负载率过高维持转速"
        Me.EditConfig_16.CNTScale = 10
        Me.EditConfig_16.CNumIncrement = 0.1
        Me.EditConfig_16.CNumMax = 100
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 1
        Me.EditConfig_16.CNumRightMove = 30
        Me.EditConfig_16.CRange = "(0-100.0)%"
        Me.EditConfig_16.CRangeRightMove = 0
        Me.EditConfig_16.CTrackMax = 1000
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.CUnit = "%"
        Me.EditConfig_16.CValue = 0
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_16.Location = New System.Drawing.Point(12, 121)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_16.TabIndex = 61
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "负载率过高降速速率"
        Me.EditConfig_4.CNTScale = 1
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 500
        Me.EditConfig_4.CNumMin = 3
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CNumRightMove = 30
        Me.EditConfig_4.CRange = "(3-500)r/s"
        Me.EditConfig_4.CRangeRightMove = 0
        Me.EditConfig_4.CTrackMax = 500
        Me.EditConfig_4.CTrackMin = 3
        Me.EditConfig_4.CUnit = "r/s"
        Me.EditConfig_4.CValue = 150
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(12, 92)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_4.TabIndex = 55
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "延时值"
        Me.EditConfig_11.CNTScale = 1
        Me.EditConfig_11.CNumIncrement = 1
        Me.EditConfig_11.CNumMax = 3600
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 0
        Me.EditConfig_11.CNumRightMove = 30
        Me.EditConfig_11.CRange = "(0-3600)s"
        Me.EditConfig_11.CRangeRightMove = 0
        Me.EditConfig_11.CTrackMax = 3600
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.CUnit = "s"
        Me.EditConfig_11.CValue = 0
        Me.EditConfig_11.CView = "CView"
        Me.EditConfig_11.CViewStyle = NorleNix.EditConfig_.CVType.VTimeType
        Me.EditConfig_11.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_11.Location = New System.Drawing.Point(12, 63)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_11.TabIndex = 10
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "返回值"
        Me.EditConfig_10.CNTScale = 1
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 200
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CNumRightMove = 30
        Me.EditConfig_10.CRange = "(0-200)%"
        Me.EditConfig_10.CRangeRightMove = 0
        Me.EditConfig_10.CTrackMax = 200
        Me.EditConfig_10.CTrackMin = 0
        Me.EditConfig_10.CUnit = "%"
        Me.EditConfig_10.CValue = 0
        Me.EditConfig_10.CView = "CView"
        Me.EditConfig_10.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_10.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_10.Location = New System.Drawing.Point(12, 34)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_10.TabIndex = 10
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "设置值"
        Me.EditConfig_9.CNTScale = 1
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 200
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CNumRightMove = 30
        Me.EditConfig_9.CRange = "(0-200)%"
        Me.EditConfig_9.CRangeRightMove = 0
        Me.EditConfig_9.CTrackMax = 200
        Me.EditConfig_9.CTrackMin = 0
        Me.EditConfig_9.CUnit = "%"
        Me.EditConfig_9.CValue = 0
        Me.EditConfig_9.CView = "CView"
        Me.EditConfig_9.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_9.Location = New System.Drawing.Point(12, 5)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(702, 29)
        Me.EditConfig_9.TabIndex = 10
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.EditConfig_6)
        Me.GroupBox7.Controls.Add(Me.EditConfig_5)
        Me.GroupBox7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(7, 193)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(735, 94)
        Me.GroupBox7.TabIndex = 66
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "调速设置"
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "降速速率设置"
        Me.EditConfig_6.CNTScale = 1
        Me.EditConfig_6.CNumIncrement = 1
        Me.EditConfig_6.CNumMax = 500
        Me.EditConfig_6.CNumMin = 30
        Me.EditConfig_6.CNumPoint = 0
        Me.EditConfig_6.CNumRightMove = 30
        Me.EditConfig_6.CRange = "(30-500)r/s"
        Me.EditConfig_6.CRangeRightMove = 0
        Me.EditConfig_6.CTrackMax = 500
        Me.EditConfig_6.CTrackMin = 30
        Me.EditConfig_6.CUnit = "r/s"
        Me.EditConfig_6.CValue = 150
        Me.EditConfig_6.CView = "CView"
        Me.EditConfig_6.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_6.Location = New System.Drawing.Point(14, 57)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_6.TabIndex = 55
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "升速速率设置"
        Me.EditConfig_5.CNTScale = 1
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = 500
        Me.EditConfig_5.CNumMin = 30
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CNumRightMove = 30
        Me.EditConfig_5.CRange = "(30-500)r/s"
        Me.EditConfig_5.CRangeRightMove = 0
        Me.EditConfig_5.CTrackMax = 500
        Me.EditConfig_5.CTrackMin = 30
        Me.EditConfig_5.CUnit = "r/s"
        Me.EditConfig_5.CValue = 150
        Me.EditConfig_5.CView = "CView"
        Me.EditConfig_5.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_5.Location = New System.Drawing.Point(14, 28)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(703, 29)
        Me.EditConfig_5.TabIndex = 55
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox16)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.EditConfig_15)
        Me.GroupBox1.Controls.Add(Me.EditConfig_1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.EditConfig_3)
        Me.GroupBox1.Controls.Add(Me.EditConfig_2)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(735, 178)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "空压机设置"
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Checked = True
        Me.CheckBox16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox16.ForeColor = System.Drawing.Color.Black
        Me.CheckBox16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox16.Location = New System.Drawing.Point(456, 145)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(152, 18)
        Me.CheckBox16.TabIndex = 58
        Me.CheckBox16.Text = "警告报警加卸载使能"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox6.Location = New System.Drawing.Point(255, 145)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(138, 18)
        Me.CheckBox6.TabIndex = 57
        Me.CheckBox6.Text = "开机自动加载使能"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "带载转速"
        Me.EditConfig_15.CNTScale = 10
        Me.EditConfig_15.CNumIncrement = 0.1
        Me.EditConfig_15.CNumMax = 100
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 1
        Me.EditConfig_15.CNumRightMove = 30
        Me.EditConfig_15.CRange = "(0-100.0)%"
        Me.EditConfig_15.CRangeRightMove = 0
        Me.EditConfig_15.CTrackMax = 1000
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.CUnit = "%"
        Me.EditConfig_15.CValue = 100
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_15.Location = New System.Drawing.Point(11, 26)
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_15.TabIndex = 56
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "卸荷转速"
        Me.EditConfig_1.CNTScale = 10
        Me.EditConfig_1.CNumIncrement = 0.1
        Me.EditConfig_1.CNumMax = 100
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 1
        Me.EditConfig_1.CNumRightMove = 30
        Me.EditConfig_1.CRange = "(0-100.0)%"
        Me.EditConfig_1.CRangeRightMove = 0
        Me.EditConfig_1.CTrackMax = 1000
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = "%"
        Me.EditConfig_1.CValue = 100
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(11, 55)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_1.TabIndex = 56
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBox1.Location = New System.Drawing.Point(10, 145)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(152, 18)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "加载自动阀控制使能"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "卸荷动作压力"
        Me.EditConfig_3.CNTScale = 1
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 30000
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = 30
        Me.EditConfig_3.CRange = "(0-30000)kPa"
        Me.EditConfig_3.CRangeRightMove = 0
        Me.EditConfig_3.CTrackMax = 30000
        Me.EditConfig_3.CTrackMin = 0
        Me.EditConfig_3.CUnit = "kPa"
        Me.EditConfig_3.CValue = 600
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(11, 113)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_3.TabIndex = 56
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "目标压力"
        Me.EditConfig_2.CNTScale = 1
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 30000
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = 30
        Me.EditConfig_2.CRange = "(0-30000)kPa"
        Me.EditConfig_2.CRangeRightMove = 0
        Me.EditConfig_2.CTrackMax = 30000
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.CUnit = "kPa"
        Me.EditConfig_2.CValue = 700
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = NorleNix.EditConfig_.CVType.VNumberType
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(11, 84)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_2.TabIndex = 56
        '
        'Timer1
        '
        '
        'Frm_Compressor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(789, 1061)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "Frm_Compressor"
        Me.Text = "Frm_Compressor"
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
