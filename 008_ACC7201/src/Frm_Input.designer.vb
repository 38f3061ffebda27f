Partial Class Frm_Input
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBoxInput = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.Range_10 = New System.Windows.Forms.Label()
        Me.Lbl_10 = New System.Windows.Forms.Label()
        Me.TrackBar10 = New System.Windows.Forms.TrackBar()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox35 = New System.Windows.Forms.ComboBox()
        Me.ComboBox36 = New System.Windows.Forms.ComboBox()
        Me.Range_9 = New System.Windows.Forms.Label()
        Me.Lbl_9 = New System.Windows.Forms.Label()
        Me.TrackBar9 = New System.Windows.Forms.TrackBar()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.Range_8 = New System.Windows.Forms.Label()
        Me.Lbl_8 = New System.Windows.Forms.Label()
        Me.TrackBar8 = New System.Windows.Forms.TrackBar()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.Range_7 = New System.Windows.Forms.Label()
        Me.Lbl_7 = New System.Windows.Forms.Label()
        Me.TrackBar7 = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.LblDelay6 = New System.Windows.Forms.Label()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.Range_6 = New System.Windows.Forms.Label()
        Me.Lbl_6 = New System.Windows.Forms.Label()
        Me.TrackBar6 = New System.Windows.Forms.TrackBar()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.LblDelay5 = New System.Windows.Forms.Label()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.Range_5 = New System.Windows.Forms.Label()
        Me.Lbl_5 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.LblDelay4 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Range_4 = New System.Windows.Forms.Label()
        Me.Lbl_4 = New System.Windows.Forms.Label()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.LblDelay3 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Range_3 = New System.Windows.Forms.Label()
        Me.Lbl_3 = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.LblDelay2 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Range_2 = New System.Windows.Forms.Label()
        Me.Lbl_2 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.LblDelay1 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Range_1 = New System.Windows.Forms.Label()
        Me.Lbl_1 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Panel1.SuspendLayout()
        Me.GroupBoxInput.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBoxInput)
        Me.Panel1.Location = New System.Drawing.Point(34, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(681, 1100)
        Me.Panel1.TabIndex = 1
        '
        'GroupBoxInput
        '
        Me.GroupBoxInput.Controls.Add(Me.Label22)
        Me.GroupBoxInput.Controls.Add(Me.Label21)
        Me.GroupBoxInput.Controls.Add(Me.Label19)
        Me.GroupBoxInput.Controls.Add(Me.Label18)
        Me.GroupBoxInput.Controls.Add(Me.GroupBox10)
        Me.GroupBoxInput.Controls.Add(Me.GroupBox9)
        Me.GroupBoxInput.Controls.Add(Me.GroupBox8)
        Me.GroupBoxInput.Controls.Add(Me.GroupBox7)
        Me.GroupBoxInput.Controls.Add(Me.Label4)
        Me.GroupBoxInput.Controls.Add(Me.Label20)
        Me.GroupBoxInput.Controls.Add(Me.Label14)
        Me.GroupBoxInput.Controls.Add(Me.Label9)
        Me.GroupBoxInput.Controls.Add(Me.Label5)
        Me.GroupBoxInput.Controls.Add(Me.Label12)
        Me.GroupBoxInput.Controls.Add(Me.GroupBox6)
        Me.GroupBoxInput.Controls.Add(Me.GroupBox5)
        Me.GroupBoxInput.Controls.Add(Me.GroupBox4)
        Me.GroupBoxInput.Controls.Add(Me.GroupBox3)
        Me.GroupBoxInput.Controls.Add(Me.GroupBox2)
        Me.GroupBoxInput.Controls.Add(Me.GroupBox1)
        Me.GroupBoxInput.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxInput.ForeColor = System.Drawing.Color.Blue
        Me.GroupBoxInput.Location = New System.Drawing.Point(7, 6)
        Me.GroupBoxInput.Name = "GroupBoxInput"
        Me.GroupBoxInput.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBoxInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBoxInput.Size = New System.Drawing.Size(663, 1082)
        Me.GroupBoxInput.TabIndex = 481
        Me.GroupBoxInput.TabStop = False
        Me.GroupBoxInput.Text = "开关量输入口设置"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(3, 980)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 29)
        Me.Label22.TabIndex = 829
        Me.Label22.Text = "10"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(3, 885)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 29)
        Me.Label21.TabIndex = 828
        Me.Label21.Text = "9"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(3, 774)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 29)
        Me.Label19.TabIndex = 827
        Me.Label19.Text = "8"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(3, 673)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 29)
        Me.Label18.TabIndex = 826
        Me.Label18.Text = "7"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Button10)
        Me.GroupBox10.Controls.Add(Me.TextBox20)
        Me.GroupBox10.Controls.Add(Me.TextBox10)
        Me.GroupBox10.Controls.Add(Me.ComboBox37)
        Me.GroupBox10.Controls.Add(Me.ComboBox38)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.ComboBox39)
        Me.GroupBox10.Controls.Add(Me.ComboBox40)
        Me.GroupBox10.Controls.Add(Me.Range_10)
        Me.GroupBox10.Controls.Add(Me.Lbl_10)
        Me.GroupBox10.Controls.Add(Me.TrackBar10)
        Me.GroupBox10.Location = New System.Drawing.Point(41, 965)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(610, 103)
        Me.GroupBox10.TabIndex = 825
        Me.GroupBox10.TabStop = False
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(575, 15)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(29, 23)
        Me.Button10.TabIndex = 831
        Me.Button10.Text = "+"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TextBox20
        '
        Me.TextBox20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(364, 43)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(210, 23)
        Me.TextBox20.TabIndex = 830
        Me.TextBox20.Visible = False
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(364, 15)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(210, 23)
        Me.TextBox10.TabIndex = 768
        '
        'ComboBox37
        '
        Me.ComboBox37.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox37.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox37.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox37.Location = New System.Drawing.Point(4, 69)
        Me.ComboBox37.MaxDropDownItems = 25
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox37.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox37.TabIndex = 767
        '
        'ComboBox38
        '
        Me.ComboBox38.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox38.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox38.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox38.Location = New System.Drawing.Point(190, 69)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox38.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox38.TabIndex = 766
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(4, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 14)
        Me.Label15.TabIndex = 762
        Me.Label15.Text = "延时"
        '
        'ComboBox39
        '
        Me.ComboBox39.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox39.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox39.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox39.Location = New System.Drawing.Point(439, 69)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox39.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox39.TabIndex = 480
        '
        'ComboBox40
        '
        Me.ComboBox40.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox40.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox40.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox40.Location = New System.Drawing.Point(319, 69)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox40.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox40.TabIndex = 479
        '
        'Range_10
        '
        Me.Range_10.AutoSize = True
        Me.Range_10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Range_10.ForeColor = System.Drawing.Color.Blue
        Me.Range_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Range_10.Location = New System.Drawing.Point(293, 24)
        Me.Range_10.Name = "Range_10"
        Me.Range_10.Size = New System.Drawing.Size(57, 15)
        Me.Range_10.TabIndex = 764
        Me.Range_10.Text = "(0-20.0s)"
        '
        'Lbl_10
        '
        Me.Lbl_10.AutoSize = True
        Me.Lbl_10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Lbl_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_10.Location = New System.Drawing.Point(54, 24)
        Me.Lbl_10.Name = "Lbl_10"
        Me.Lbl_10.Size = New System.Drawing.Size(21, 15)
        Me.Lbl_10.TabIndex = 764
        Me.Lbl_10.Text = "0s"
        '
        'TrackBar10
        '
        Me.TrackBar10.AutoSize = False
        Me.TrackBar10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar10.LargeChange = 1
        Me.TrackBar10.Location = New System.Drawing.Point(89, 18)
        Me.TrackBar10.Maximum = 200
        Me.TrackBar10.Name = "TrackBar10"
        Me.TrackBar10.Size = New System.Drawing.Size(200, 23)
        Me.TrackBar10.TabIndex = 765
        Me.TrackBar10.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Button9)
        Me.GroupBox9.Controls.Add(Me.TextBox19)
        Me.GroupBox9.Controls.Add(Me.TextBox9)
        Me.GroupBox9.Controls.Add(Me.ComboBox33)
        Me.GroupBox9.Controls.Add(Me.ComboBox34)
        Me.GroupBox9.Controls.Add(Me.Label10)
        Me.GroupBox9.Controls.Add(Me.ComboBox35)
        Me.GroupBox9.Controls.Add(Me.ComboBox36)
        Me.GroupBox9.Controls.Add(Me.Range_9)
        Me.GroupBox9.Controls.Add(Me.Lbl_9)
        Me.GroupBox9.Controls.Add(Me.TrackBar9)
        Me.GroupBox9.Location = New System.Drawing.Point(41, 861)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(610, 103)
        Me.GroupBox9.TabIndex = 824
        Me.GroupBox9.TabStop = False
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(575, 14)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(29, 23)
        Me.Button9.TabIndex = 772
        Me.Button9.Text = "+"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TextBox19
        '
        Me.TextBox19.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(364, 41)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(210, 23)
        Me.TextBox19.TabIndex = 769
        Me.TextBox19.Visible = False
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(364, 15)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(210, 23)
        Me.TextBox9.TabIndex = 768
        '
        'ComboBox33
        '
        Me.ComboBox33.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox33.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox33.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox33.Location = New System.Drawing.Point(4, 70)
        Me.ComboBox33.MaxDropDownItems = 25
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox33.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox33.TabIndex = 767
        '
        'ComboBox34
        '
        Me.ComboBox34.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox34.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox34.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox34.Location = New System.Drawing.Point(190, 70)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox34.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox34.TabIndex = 766
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(4, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 14)
        Me.Label10.TabIndex = 762
        Me.Label10.Text = "延时"
        '
        'ComboBox35
        '
        Me.ComboBox35.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox35.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox35.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox35.Location = New System.Drawing.Point(439, 70)
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox35.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox35.TabIndex = 480
        '
        'ComboBox36
        '
        Me.ComboBox36.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox36.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox36.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox36.Location = New System.Drawing.Point(319, 70)
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox36.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox36.TabIndex = 479
        '
        'Range_9
        '
        Me.Range_9.AutoSize = True
        Me.Range_9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Range_9.ForeColor = System.Drawing.Color.Blue
        Me.Range_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Range_9.Location = New System.Drawing.Point(293, 24)
        Me.Range_9.Name = "Range_9"
        Me.Range_9.Size = New System.Drawing.Size(57, 15)
        Me.Range_9.TabIndex = 764
        Me.Range_9.Text = "(0-20.0s)"
        '
        'Lbl_9
        '
        Me.Lbl_9.AutoSize = True
        Me.Lbl_9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Lbl_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_9.Location = New System.Drawing.Point(54, 24)
        Me.Lbl_9.Name = "Lbl_9"
        Me.Lbl_9.Size = New System.Drawing.Size(21, 15)
        Me.Lbl_9.TabIndex = 764
        Me.Lbl_9.Text = "0s"
        '
        'TrackBar9
        '
        Me.TrackBar9.AutoSize = False
        Me.TrackBar9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar9.LargeChange = 1
        Me.TrackBar9.Location = New System.Drawing.Point(89, 18)
        Me.TrackBar9.Maximum = 200
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Size = New System.Drawing.Size(200, 23)
        Me.TrackBar9.TabIndex = 765
        Me.TrackBar9.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button8)
        Me.GroupBox8.Controls.Add(Me.TextBox18)
        Me.GroupBox8.Controls.Add(Me.TextBox8)
        Me.GroupBox8.Controls.Add(Me.ComboBox29)
        Me.GroupBox8.Controls.Add(Me.ComboBox30)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.ComboBox31)
        Me.GroupBox8.Controls.Add(Me.ComboBox32)
        Me.GroupBox8.Controls.Add(Me.Range_8)
        Me.GroupBox8.Controls.Add(Me.Lbl_8)
        Me.GroupBox8.Controls.Add(Me.TrackBar8)
        Me.GroupBox8.Location = New System.Drawing.Point(41, 759)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(610, 103)
        Me.GroupBox8.TabIndex = 823
        Me.GroupBox8.TabStop = False
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(575, 16)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(29, 23)
        Me.Button8.TabIndex = 772
        Me.Button8.Text = "+"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'TextBox18
        '
        Me.TextBox18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(364, 42)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(210, 23)
        Me.TextBox18.TabIndex = 769
        Me.TextBox18.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(364, 15)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(210, 23)
        Me.TextBox8.TabIndex = 768
        '
        'ComboBox29
        '
        Me.ComboBox29.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox29.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox29.Location = New System.Drawing.Point(4, 71)
        Me.ComboBox29.MaxDropDownItems = 25
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox29.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox29.TabIndex = 767
        '
        'ComboBox30
        '
        Me.ComboBox30.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox30.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox30.Location = New System.Drawing.Point(190, 71)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox30.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox30.TabIndex = 766
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(4, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 14)
        Me.Label6.TabIndex = 762
        Me.Label6.Text = "延时"
        '
        'ComboBox31
        '
        Me.ComboBox31.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox31.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox31.Location = New System.Drawing.Point(439, 71)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox31.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox31.TabIndex = 480
        '
        'ComboBox32
        '
        Me.ComboBox32.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox32.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox32.Location = New System.Drawing.Point(319, 71)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox32.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox32.TabIndex = 479
        '
        'Range_8
        '
        Me.Range_8.AutoSize = True
        Me.Range_8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Range_8.ForeColor = System.Drawing.Color.Blue
        Me.Range_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Range_8.Location = New System.Drawing.Point(293, 24)
        Me.Range_8.Name = "Range_8"
        Me.Range_8.Size = New System.Drawing.Size(57, 15)
        Me.Range_8.TabIndex = 764
        Me.Range_8.Text = "(0-20.0s)"
        '
        'Lbl_8
        '
        Me.Lbl_8.AutoSize = True
        Me.Lbl_8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Lbl_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_8.Location = New System.Drawing.Point(54, 24)
        Me.Lbl_8.Name = "Lbl_8"
        Me.Lbl_8.Size = New System.Drawing.Size(21, 15)
        Me.Lbl_8.TabIndex = 764
        Me.Lbl_8.Text = "0s"
        '
        'TrackBar8
        '
        Me.TrackBar8.AutoSize = False
        Me.TrackBar8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar8.LargeChange = 1
        Me.TrackBar8.Location = New System.Drawing.Point(89, 18)
        Me.TrackBar8.Maximum = 200
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Size = New System.Drawing.Size(200, 23)
        Me.TrackBar8.TabIndex = 765
        Me.TrackBar8.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button7)
        Me.GroupBox7.Controls.Add(Me.TextBox17)
        Me.GroupBox7.Controls.Add(Me.TextBox7)
        Me.GroupBox7.Controls.Add(Me.ComboBox25)
        Me.GroupBox7.Controls.Add(Me.ComboBox26)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Controls.Add(Me.ComboBox27)
        Me.GroupBox7.Controls.Add(Me.ComboBox28)
        Me.GroupBox7.Controls.Add(Me.Range_7)
        Me.GroupBox7.Controls.Add(Me.Lbl_7)
        Me.GroupBox7.Controls.Add(Me.TrackBar7)
        Me.GroupBox7.Location = New System.Drawing.Point(41, 655)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(610, 103)
        Me.GroupBox7.TabIndex = 822
        Me.GroupBox7.TabStop = False
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(575, 14)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(29, 23)
        Me.Button7.TabIndex = 772
        Me.Button7.Text = "+"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'TextBox17
        '
        Me.TextBox17.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(364, 43)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(210, 23)
        Me.TextBox17.TabIndex = 769
        Me.TextBox17.Visible = False
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(364, 15)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(210, 23)
        Me.TextBox7.TabIndex = 768
        '
        'ComboBox25
        '
        Me.ComboBox25.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox25.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox25.Location = New System.Drawing.Point(4, 72)
        Me.ComboBox25.MaxDropDownItems = 25
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox25.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox25.TabIndex = 767
        '
        'ComboBox26
        '
        Me.ComboBox26.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox26.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox26.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox26.Location = New System.Drawing.Point(190, 72)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox26.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox26.TabIndex = 766
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(4, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 14)
        Me.Label1.TabIndex = 762
        Me.Label1.Text = "延时"
        '
        'ComboBox27
        '
        Me.ComboBox27.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox27.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox27.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox27.Location = New System.Drawing.Point(439, 72)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox27.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox27.TabIndex = 480
        '
        'ComboBox28
        '
        Me.ComboBox28.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox28.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox28.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox28.Location = New System.Drawing.Point(319, 72)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox28.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox28.TabIndex = 479
        '
        'Range_7
        '
        Me.Range_7.AutoSize = True
        Me.Range_7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Range_7.ForeColor = System.Drawing.Color.Blue
        Me.Range_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Range_7.Location = New System.Drawing.Point(293, 24)
        Me.Range_7.Name = "Range_7"
        Me.Range_7.Size = New System.Drawing.Size(57, 15)
        Me.Range_7.TabIndex = 764
        Me.Range_7.Text = "(0-20.0s)"
        '
        'Lbl_7
        '
        Me.Lbl_7.AutoSize = True
        Me.Lbl_7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Lbl_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_7.Location = New System.Drawing.Point(54, 24)
        Me.Lbl_7.Name = "Lbl_7"
        Me.Lbl_7.Size = New System.Drawing.Size(21, 15)
        Me.Lbl_7.TabIndex = 764
        Me.Lbl_7.Text = "0s"
        '
        'TrackBar7
        '
        Me.TrackBar7.AutoSize = False
        Me.TrackBar7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar7.LargeChange = 1
        Me.TrackBar7.Location = New System.Drawing.Point(89, 18)
        Me.TrackBar7.Maximum = 200
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Size = New System.Drawing.Size(200, 23)
        Me.TrackBar7.TabIndex = 765
        Me.TrackBar7.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(3, 576)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 29)
        Me.Label4.TabIndex = 821
        Me.Label4.Text = "6"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(3, 474)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 29)
        Me.Label20.TabIndex = 821
        Me.Label20.Text = "5"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(3, 373)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 29)
        Me.Label14.TabIndex = 821
        Me.Label14.Text = "4"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(3, 269)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 29)
        Me.Label9.TabIndex = 821
        Me.Label9.Text = "3"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(3, 166)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 29)
        Me.Label5.TabIndex = 821
        Me.Label5.Text = "2"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(3, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 29)
        Me.Label12.TabIndex = 821
        Me.Label12.Text = "1"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button6)
        Me.GroupBox6.Controls.Add(Me.TextBox16)
        Me.GroupBox6.Controls.Add(Me.TextBox6)
        Me.GroupBox6.Controls.Add(Me.ComboBox21)
        Me.GroupBox6.Controls.Add(Me.ComboBox22)
        Me.GroupBox6.Controls.Add(Me.LblDelay6)
        Me.GroupBox6.Controls.Add(Me.ComboBox24)
        Me.GroupBox6.Controls.Add(Me.ComboBox23)
        Me.GroupBox6.Controls.Add(Me.Range_6)
        Me.GroupBox6.Controls.Add(Me.Lbl_6)
        Me.GroupBox6.Controls.Add(Me.TrackBar6)
        Me.GroupBox6.Location = New System.Drawing.Point(41, 552)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(610, 103)
        Me.GroupBox6.TabIndex = 816
        Me.GroupBox6.TabStop = False
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(575, 14)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(29, 23)
        Me.Button6.TabIndex = 772
        Me.Button6.Text = "+"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox16
        '
        Me.TextBox16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(364, 42)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(210, 23)
        Me.TextBox16.TabIndex = 769
        Me.TextBox16.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(364, 15)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(210, 23)
        Me.TextBox6.TabIndex = 768
        '
        'ComboBox21
        '
        Me.ComboBox21.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox21.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox21.Location = New System.Drawing.Point(4, 72)
        Me.ComboBox21.MaxDropDownItems = 25
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox21.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox21.TabIndex = 767
        '
        'ComboBox22
        '
        Me.ComboBox22.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox22.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox22.Location = New System.Drawing.Point(190, 72)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox22.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox22.TabIndex = 766
        '
        'LblDelay6
        '
        Me.LblDelay6.AutoSize = True
        Me.LblDelay6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.LblDelay6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDelay6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblDelay6.Location = New System.Drawing.Point(4, 24)
        Me.LblDelay6.Name = "LblDelay6"
        Me.LblDelay6.Size = New System.Drawing.Size(35, 14)
        Me.LblDelay6.TabIndex = 762
        Me.LblDelay6.Text = "延时"
        '
        'ComboBox24
        '
        Me.ComboBox24.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox24.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox24.Location = New System.Drawing.Point(439, 72)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox24.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox24.TabIndex = 480
        '
        'ComboBox23
        '
        Me.ComboBox23.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox23.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox23.Location = New System.Drawing.Point(319, 72)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox23.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox23.TabIndex = 479
        '
        'Range_6
        '
        Me.Range_6.AutoSize = True
        Me.Range_6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Range_6.ForeColor = System.Drawing.Color.Blue
        Me.Range_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Range_6.Location = New System.Drawing.Point(293, 24)
        Me.Range_6.Name = "Range_6"
        Me.Range_6.Size = New System.Drawing.Size(57, 15)
        Me.Range_6.TabIndex = 764
        Me.Range_6.Text = "(0-20.0s)"
        '
        'Lbl_6
        '
        Me.Lbl_6.AutoSize = True
        Me.Lbl_6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Lbl_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_6.Location = New System.Drawing.Point(54, 24)
        Me.Lbl_6.Name = "Lbl_6"
        Me.Lbl_6.Size = New System.Drawing.Size(21, 15)
        Me.Lbl_6.TabIndex = 764
        Me.Lbl_6.Text = "0s"
        '
        'TrackBar6
        '
        Me.TrackBar6.AutoSize = False
        Me.TrackBar6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar6.LargeChange = 1
        Me.TrackBar6.Location = New System.Drawing.Point(89, 18)
        Me.TrackBar6.Maximum = 200
        Me.TrackBar6.Name = "TrackBar6"
        Me.TrackBar6.Size = New System.Drawing.Size(200, 23)
        Me.TrackBar6.TabIndex = 765
        Me.TrackBar6.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Controls.Add(Me.TextBox15)
        Me.GroupBox5.Controls.Add(Me.TextBox5)
        Me.GroupBox5.Controls.Add(Me.ComboBox17)
        Me.GroupBox5.Controls.Add(Me.ComboBox18)
        Me.GroupBox5.Controls.Add(Me.LblDelay5)
        Me.GroupBox5.Controls.Add(Me.ComboBox20)
        Me.GroupBox5.Controls.Add(Me.ComboBox19)
        Me.GroupBox5.Controls.Add(Me.Range_5)
        Me.GroupBox5.Controls.Add(Me.Lbl_5)
        Me.GroupBox5.Controls.Add(Me.TrackBar5)
        Me.GroupBox5.Location = New System.Drawing.Point(41, 449)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(610, 103)
        Me.GroupBox5.TabIndex = 816
        Me.GroupBox5.TabStop = False
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(575, 16)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(29, 23)
        Me.Button5.TabIndex = 772
        Me.Button5.Text = "+"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox15
        '
        Me.TextBox15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(364, 43)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(210, 23)
        Me.TextBox15.TabIndex = 769
        Me.TextBox15.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(364, 15)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(210, 23)
        Me.TextBox5.TabIndex = 768
        '
        'ComboBox17
        '
        Me.ComboBox17.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox17.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox17.Location = New System.Drawing.Point(4, 72)
        Me.ComboBox17.MaxDropDownItems = 25
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox17.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox17.TabIndex = 767
        '
        'ComboBox18
        '
        Me.ComboBox18.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox18.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox18.Location = New System.Drawing.Point(190, 72)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox18.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox18.TabIndex = 766
        '
        'LblDelay5
        '
        Me.LblDelay5.AutoSize = True
        Me.LblDelay5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.LblDelay5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDelay5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblDelay5.Location = New System.Drawing.Point(4, 24)
        Me.LblDelay5.Name = "LblDelay5"
        Me.LblDelay5.Size = New System.Drawing.Size(35, 14)
        Me.LblDelay5.TabIndex = 762
        Me.LblDelay5.Text = "延时"
        '
        'ComboBox20
        '
        Me.ComboBox20.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox20.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox20.Location = New System.Drawing.Point(439, 72)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox20.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox20.TabIndex = 480
        '
        'ComboBox19
        '
        Me.ComboBox19.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox19.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox19.Location = New System.Drawing.Point(319, 72)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox19.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox19.TabIndex = 479
        '
        'Range_5
        '
        Me.Range_5.AutoSize = True
        Me.Range_5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Range_5.ForeColor = System.Drawing.Color.Blue
        Me.Range_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Range_5.Location = New System.Drawing.Point(293, 24)
        Me.Range_5.Name = "Range_5"
        Me.Range_5.Size = New System.Drawing.Size(57, 15)
        Me.Range_5.TabIndex = 764
        Me.Range_5.Text = "(0-20.0s)"
        '
        'Lbl_5
        '
        Me.Lbl_5.AutoSize = True
        Me.Lbl_5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Lbl_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_5.Location = New System.Drawing.Point(54, 24)
        Me.Lbl_5.Name = "Lbl_5"
        Me.Lbl_5.Size = New System.Drawing.Size(21, 15)
        Me.Lbl_5.TabIndex = 764
        Me.Lbl_5.Text = "0s"
        '
        'TrackBar5
        '
        Me.TrackBar5.AutoSize = False
        Me.TrackBar5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar5.LargeChange = 1
        Me.TrackBar5.Location = New System.Drawing.Point(89, 18)
        Me.TrackBar5.Maximum = 200
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(200, 23)
        Me.TrackBar5.TabIndex = 765
        Me.TrackBar5.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.TextBox14)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Controls.Add(Me.ComboBox13)
        Me.GroupBox4.Controls.Add(Me.ComboBox14)
        Me.GroupBox4.Controls.Add(Me.LblDelay4)
        Me.GroupBox4.Controls.Add(Me.ComboBox16)
        Me.GroupBox4.Controls.Add(Me.ComboBox15)
        Me.GroupBox4.Controls.Add(Me.Range_4)
        Me.GroupBox4.Controls.Add(Me.Lbl_4)
        Me.GroupBox4.Controls.Add(Me.TrackBar4)
        Me.GroupBox4.Location = New System.Drawing.Point(41, 346)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(610, 103)
        Me.GroupBox4.TabIndex = 816
        Me.GroupBox4.TabStop = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(575, 14)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 23)
        Me.Button4.TabIndex = 772
        Me.Button4.Text = "+"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox14
        '
        Me.TextBox14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(364, 43)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(210, 23)
        Me.TextBox14.TabIndex = 769
        Me.TextBox14.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(364, 15)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(210, 23)
        Me.TextBox4.TabIndex = 768
        '
        'ComboBox13
        '
        Me.ComboBox13.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox13.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox13.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox13.Location = New System.Drawing.Point(4, 72)
        Me.ComboBox13.MaxDropDownItems = 25
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox13.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox13.TabIndex = 767
        '
        'ComboBox14
        '
        Me.ComboBox14.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox14.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox14.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox14.Location = New System.Drawing.Point(190, 72)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox14.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox14.TabIndex = 766
        '
        'LblDelay4
        '
        Me.LblDelay4.AutoSize = True
        Me.LblDelay4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.LblDelay4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDelay4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblDelay4.Location = New System.Drawing.Point(4, 24)
        Me.LblDelay4.Name = "LblDelay4"
        Me.LblDelay4.Size = New System.Drawing.Size(35, 14)
        Me.LblDelay4.TabIndex = 762
        Me.LblDelay4.Text = "延时"
        '
        'ComboBox16
        '
        Me.ComboBox16.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox16.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox16.Location = New System.Drawing.Point(439, 72)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox16.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox16.TabIndex = 480
        '
        'ComboBox15
        '
        Me.ComboBox15.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox15.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox15.Location = New System.Drawing.Point(319, 72)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox15.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox15.TabIndex = 479
        '
        'Range_4
        '
        Me.Range_4.AutoSize = True
        Me.Range_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Range_4.ForeColor = System.Drawing.Color.Blue
        Me.Range_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Range_4.Location = New System.Drawing.Point(293, 24)
        Me.Range_4.Name = "Range_4"
        Me.Range_4.Size = New System.Drawing.Size(57, 15)
        Me.Range_4.TabIndex = 764
        Me.Range_4.Text = "(0-20.0s)"
        '
        'Lbl_4
        '
        Me.Lbl_4.AutoSize = True
        Me.Lbl_4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Lbl_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_4.Location = New System.Drawing.Point(54, 24)
        Me.Lbl_4.Name = "Lbl_4"
        Me.Lbl_4.Size = New System.Drawing.Size(21, 15)
        Me.Lbl_4.TabIndex = 764
        Me.Lbl_4.Text = "0s"
        '
        'TrackBar4
        '
        Me.TrackBar4.AutoSize = False
        Me.TrackBar4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar4.LargeChange = 1
        Me.TrackBar4.Location = New System.Drawing.Point(89, 18)
        Me.TrackBar4.Maximum = 200
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(200, 23)
        Me.TrackBar4.TabIndex = 765
        Me.TrackBar4.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.TextBox13)
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.GroupBox3.Controls.Add(Me.ComboBox9)
        Me.GroupBox3.Controls.Add(Me.ComboBox10)
        Me.GroupBox3.Controls.Add(Me.LblDelay3)
        Me.GroupBox3.Controls.Add(Me.ComboBox12)
        Me.GroupBox3.Controls.Add(Me.ComboBox11)
        Me.GroupBox3.Controls.Add(Me.Range_3)
        Me.GroupBox3.Controls.Add(Me.Lbl_3)
        Me.GroupBox3.Controls.Add(Me.TrackBar3)
        Me.GroupBox3.Location = New System.Drawing.Point(41, 243)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(610, 103)
        Me.GroupBox3.TabIndex = 816
        Me.GroupBox3.TabStop = False
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(575, 15)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(29, 23)
        Me.Button3.TabIndex = 772
        Me.Button3.Text = "+"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TextBox13
        '
        Me.TextBox13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(364, 43)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(210, 23)
        Me.TextBox13.TabIndex = 769
        Me.TextBox13.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(364, 15)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(210, 23)
        Me.TextBox3.TabIndex = 768
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox9.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox9.Location = New System.Drawing.Point(4, 72)
        Me.ComboBox9.MaxDropDownItems = 25
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox9.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox9.TabIndex = 767
        '
        'ComboBox10
        '
        Me.ComboBox10.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox10.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox10.Location = New System.Drawing.Point(190, 72)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox10.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox10.TabIndex = 766
        '
        'LblDelay3
        '
        Me.LblDelay3.AutoSize = True
        Me.LblDelay3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.LblDelay3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDelay3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblDelay3.Location = New System.Drawing.Point(4, 24)
        Me.LblDelay3.Name = "LblDelay3"
        Me.LblDelay3.Size = New System.Drawing.Size(35, 14)
        Me.LblDelay3.TabIndex = 762
        Me.LblDelay3.Text = "延时"
        '
        'ComboBox12
        '
        Me.ComboBox12.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox12.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox12.Location = New System.Drawing.Point(439, 72)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox12.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox12.TabIndex = 480
        '
        'ComboBox11
        '
        Me.ComboBox11.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox11.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox11.Location = New System.Drawing.Point(319, 72)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox11.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox11.TabIndex = 479
        '
        'Range_3
        '
        Me.Range_3.AutoSize = True
        Me.Range_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Range_3.ForeColor = System.Drawing.Color.Blue
        Me.Range_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Range_3.Location = New System.Drawing.Point(293, 24)
        Me.Range_3.Name = "Range_3"
        Me.Range_3.Size = New System.Drawing.Size(57, 15)
        Me.Range_3.TabIndex = 764
        Me.Range_3.Text = "(0-20.0s)"
        '
        'Lbl_3
        '
        Me.Lbl_3.AutoSize = True
        Me.Lbl_3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Lbl_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_3.Location = New System.Drawing.Point(54, 24)
        Me.Lbl_3.Name = "Lbl_3"
        Me.Lbl_3.Size = New System.Drawing.Size(21, 15)
        Me.Lbl_3.TabIndex = 764
        Me.Lbl_3.Text = "0s"
        '
        'TrackBar3
        '
        Me.TrackBar3.AutoSize = False
        Me.TrackBar3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar3.LargeChange = 1
        Me.TrackBar3.Location = New System.Drawing.Point(89, 18)
        Me.TrackBar3.Maximum = 200
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(200, 23)
        Me.TrackBar3.TabIndex = 765
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.TextBox12)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.ComboBox5)
        Me.GroupBox2.Controls.Add(Me.ComboBox6)
        Me.GroupBox2.Controls.Add(Me.LblDelay2)
        Me.GroupBox2.Controls.Add(Me.ComboBox8)
        Me.GroupBox2.Controls.Add(Me.ComboBox7)
        Me.GroupBox2.Controls.Add(Me.Range_2)
        Me.GroupBox2.Controls.Add(Me.Lbl_2)
        Me.GroupBox2.Controls.Add(Me.TrackBar2)
        Me.GroupBox2.Location = New System.Drawing.Point(41, 142)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(610, 103)
        Me.GroupBox2.TabIndex = 816
        Me.GroupBox2.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(575, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 23)
        Me.Button1.TabIndex = 772
        Me.Button1.Text = "+"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox12
        '
        Me.TextBox12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(364, 44)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(210, 23)
        Me.TextBox12.TabIndex = 769
        Me.TextBox12.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(364, 15)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(210, 23)
        Me.TextBox2.TabIndex = 768
        '
        'ComboBox5
        '
        Me.ComboBox5.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox5.Location = New System.Drawing.Point(4, 72)
        Me.ComboBox5.MaxDropDownItems = 25
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox5.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox5.TabIndex = 767
        '
        'ComboBox6
        '
        Me.ComboBox6.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox6.Location = New System.Drawing.Point(190, 72)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox6.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox6.TabIndex = 766
        '
        'LblDelay2
        '
        Me.LblDelay2.AutoSize = True
        Me.LblDelay2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.LblDelay2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDelay2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblDelay2.Location = New System.Drawing.Point(4, 24)
        Me.LblDelay2.Name = "LblDelay2"
        Me.LblDelay2.Size = New System.Drawing.Size(35, 14)
        Me.LblDelay2.TabIndex = 762
        Me.LblDelay2.Text = "延时"
        '
        'ComboBox8
        '
        Me.ComboBox8.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox8.Location = New System.Drawing.Point(439, 72)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox8.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox8.TabIndex = 480
        '
        'ComboBox7
        '
        Me.ComboBox7.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox7.Location = New System.Drawing.Point(319, 72)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox7.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox7.TabIndex = 479
        '
        'Range_2
        '
        Me.Range_2.AutoSize = True
        Me.Range_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Range_2.ForeColor = System.Drawing.Color.Blue
        Me.Range_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Range_2.Location = New System.Drawing.Point(293, 24)
        Me.Range_2.Name = "Range_2"
        Me.Range_2.Size = New System.Drawing.Size(57, 15)
        Me.Range_2.TabIndex = 764
        Me.Range_2.Text = "(0-20.0s)"
        '
        'Lbl_2
        '
        Me.Lbl_2.AutoSize = True
        Me.Lbl_2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Lbl_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_2.Location = New System.Drawing.Point(54, 24)
        Me.Lbl_2.Name = "Lbl_2"
        Me.Lbl_2.Size = New System.Drawing.Size(21, 15)
        Me.Lbl_2.TabIndex = 764
        Me.Lbl_2.Text = "0s"
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Location = New System.Drawing.Point(89, 18)
        Me.TrackBar2.Maximum = 200
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(200, 23)
        Me.TrackBar2.TabIndex = 765
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.TextBox11)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.LblDelay1)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.Range_1)
        Me.GroupBox1.Controls.Add(Me.Lbl_1)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        Me.GroupBox1.Location = New System.Drawing.Point(41, 25)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 103)
        Me.GroupBox1.TabIndex = 816
        Me.GroupBox1.TabStop = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(575, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 23)
        Me.Button2.TabIndex = 772
        Me.Button2.Text = "+"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(364, 44)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(210, 23)
        Me.TextBox11.TabIndex = 769
        Me.TextBox11.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(364, 15)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(210, 23)
        Me.TextBox1.TabIndex = 768
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox1.Location = New System.Drawing.Point(4, 72)
        Me.ComboBox1.MaxDropDownItems = 25
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(183, 22)
        Me.ComboBox1.TabIndex = 767
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox2.Location = New System.Drawing.Point(190, 72)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox2.Size = New System.Drawing.Size(127, 22)
        Me.ComboBox2.TabIndex = 766
        '
        'LblDelay1
        '
        Me.LblDelay1.AutoSize = True
        Me.LblDelay1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.LblDelay1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDelay1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblDelay1.Location = New System.Drawing.Point(4, 24)
        Me.LblDelay1.Name = "LblDelay1"
        Me.LblDelay1.Size = New System.Drawing.Size(35, 14)
        Me.LblDelay1.TabIndex = 762
        Me.LblDelay1.Text = "延时"
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox4.Location = New System.Drawing.Point(439, 72)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox4.Size = New System.Drawing.Size(165, 22)
        Me.ComboBox4.TabIndex = 480
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox3.Location = New System.Drawing.Point(319, 72)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox3.Size = New System.Drawing.Size(118, 22)
        Me.ComboBox3.TabIndex = 479
        '
        'Range_1
        '
        Me.Range_1.AutoSize = True
        Me.Range_1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Range_1.ForeColor = System.Drawing.Color.Blue
        Me.Range_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Range_1.Location = New System.Drawing.Point(293, 24)
        Me.Range_1.Name = "Range_1"
        Me.Range_1.Size = New System.Drawing.Size(57, 15)
        Me.Range_1.TabIndex = 764
        Me.Range_1.Text = "(0-20.0s)"
        '
        'Lbl_1
        '
        Me.Lbl_1.AutoSize = True
        Me.Lbl_1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Lbl_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lbl_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Lbl_1.Location = New System.Drawing.Point(54, 24)
        Me.Lbl_1.Name = "Lbl_1"
        Me.Lbl_1.Size = New System.Drawing.Size(21, 15)
        Me.Lbl_1.TabIndex = 764
        Me.Lbl_1.Text = "0s"
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Location = New System.Drawing.Point(89, 18)
        Me.TrackBar1.Maximum = 200
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(200, 23)
        Me.TrackBar1.TabIndex = 765
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Frm_Input
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(782, 1061)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Input"
        Me.Text = "Frm_Input"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBoxInput.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
