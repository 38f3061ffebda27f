<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Calibrate_DateTime
    Inherits System.Windows.Forms.Form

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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Sjzt = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Groupbox21 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.LblC_21 = New System.Windows.Forms.Label()
        Me.LblC_22 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.RuntimeSet_Command = New System.Windows.Forms.Button()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.RunNumSet_Command = New System.Windows.Forms.Button()
        Me.LblC_23 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.LblV_22 = New System.Windows.Forms.Label()
        Me.LblV_21 = New System.Windows.Forms.Label()
        Me.LblC_24 = New System.Windows.Forms.Label()
        Me.LblC_25 = New System.Windows.Forms.Label()
        Me.Groupbox11 = New System.Windows.Forms.GroupBox()
        Me.Groupbox12 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.TimeSet_Command = New System.Windows.Forms.Button()
        Me.LblC_11 = New System.Windows.Forms.Label()
        Me.LblC_12 = New System.Windows.Forms.Label()
        Me._Frame2_89 = New System.Windows.Forms.GroupBox()
        Me.PCTime_Command = New System.Windows.Forms.Button()
        Me.Groupbox13 = New System.Windows.Forms.GroupBox()
        Me.LblC_13 = New System.Windows.Forms.Label()
        Me.LblV_11 = New System.Windows.Forms.Label()
        Me.LblC_14 = New System.Windows.Forms.Label()
        Me.LblV_12 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupbox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox23.SuspendLayout()
        Me.Groupbox11.SuspendLayout()
        Me.Groupbox12.SuspendLayout()
        Me._Frame2_89.SuspendLayout()
        Me.Groupbox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.LblV_21)
        Me.Panel1.Controls.Add(Me.GroupBox22)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.LblC_24)
        Me.Panel1.Controls.Add(Me.Groupbox21)
        Me.Panel1.Controls.Add(Me.Groupbox11)
        Me.Panel1.Location = New System.Drawing.Point(45, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(615, 502)
        Me.Panel1.TabIndex = 161
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Sjzt)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(7, 321)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(597, 100)
        Me.GroupBox1.TabIndex = 705
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "锁机设置"
        Me.GroupBox1.Visible = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(416, 62)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(107, 25)
        Me.Button2.TabIndex = 180
        Me.Button2.Text = "设置"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(416, 31)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 25)
        Me.Button1.TabIndex = 180
        Me.Button1.Text = "设置"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(125, 65)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(114, 22)
        Me.ComboBox2.TabIndex = 179
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox2.Image = My.Resources.Resources.闭眼
        Me.PictureBox2.InitialImage = My.Resources.Resources.闭眼
        Me.PictureBox2.Location = New System.Drawing.Point(208, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(28, 15)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 178
        Me.PictureBox2.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox2.Location = New System.Drawing.Point(125, 31)
        Me.TextBox2.MaxLength = 4
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox2.Size = New System.Drawing.Size(114, 23)
        Me.TextBox2.TabIndex = 177
        Me.TextBox2.Text = "1234"
        '
        'Sjzt
        '
        Me.Sjzt.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Sjzt.ForeColor = System.Drawing.Color.Black
        Me.Sjzt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Sjzt.Location = New System.Drawing.Point(271, 65)
        Me.Sjzt.Name = "Sjzt"
        Me.Sjzt.Size = New System.Drawing.Size(110, 21)
        Me.Sjzt.TabIndex = 176
        Me.Sjzt.Text = "    "
        Me.Sjzt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(9, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 21)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "锁机设置"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(9, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 21)
        Me.Label1.TabIndex = 176
        Me.Label1.Text = "锁机密码"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Groupbox21
        '
        Me.Groupbox21.Controls.Add(Me.NumericUpDown1)
        Me.Groupbox21.Controls.Add(Me.RunNumSet_Command)
        Me.Groupbox21.Controls.Add(Me.LblC_23)
        Me.Groupbox21.Controls.Add(Me.GroupBox23)
        Me.Groupbox21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox21.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox21.Location = New System.Drawing.Point(7, 223)
        Me.Groupbox21.Name = "Groupbox21"
        Me.Groupbox21.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox21.Size = New System.Drawing.Size(597, 83)
        Me.Groupbox21.TabIndex = 704
        Me.Groupbox21.TabStop = False
        Me.Groupbox21.Text = "累计开机"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.LblC_21)
        Me.GroupBox22.Controls.Add(Me.LblC_22)
        Me.GroupBox22.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox22.Controls.Add(Me.RuntimeSet_Command)
        Me.GroupBox22.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox22.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox22.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox22.Location = New System.Drawing.Point(30, 427)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(369, 54)
        Me.GroupBox22.TabIndex = 717
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "时间"
        Me.GroupBox22.Visible = False
        '
        'LblC_21
        '
        Me.LblC_21.AutoSize = True
        Me.LblC_21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_21.ForeColor = System.Drawing.Color.Black
        Me.LblC_21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_21.Location = New System.Drawing.Point(97, 22)
        Me.LblC_21.Name = "LblC_21"
        Me.LblC_21.Size = New System.Drawing.Size(35, 14)
        Me.LblC_21.TabIndex = 714
        Me.LblC_21.Text = "小时"
        '
        'LblC_22
        '
        Me.LblC_22.AutoSize = True
        Me.LblC_22.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_22.ForeColor = System.Drawing.Color.Black
        Me.LblC_22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_22.Location = New System.Drawing.Point(191, 22)
        Me.LblC_22.Name = "LblC_22"
        Me.LblC_22.Size = New System.Drawing.Size(35, 14)
        Me.LblC_22.TabIndex = 716
        Me.LblC_22.Text = "分钟"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown5.Location = New System.Drawing.Point(10, 19)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(83, 24)
        Me.NumericUpDown5.TabIndex = 713
        '
        'RuntimeSet_Command
        '
        Me.RuntimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.RuntimeSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RuntimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RuntimeSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RuntimeSet_Command.Location = New System.Drawing.Point(236, 17)
        Me.RuntimeSet_Command.Name = "RuntimeSet_Command"
        Me.RuntimeSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RuntimeSet_Command.Size = New System.Drawing.Size(107, 25)
        Me.RuntimeSet_Command.TabIndex = 184
        Me.RuntimeSet_Command.Text = "设置"
        Me.RuntimeSet_Command.UseVisualStyleBackColor = True
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown6.Location = New System.Drawing.Point(143, 19)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(42, 24)
        Me.NumericUpDown6.TabIndex = 715
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.NumericUpDown1.Location = New System.Drawing.Point(125, 24)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(114, 24)
        Me.NumericUpDown1.TabIndex = 186
        '
        'RunNumSet_Command
        '
        Me.RunNumSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.RunNumSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.RunNumSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RunNumSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RunNumSet_Command.Location = New System.Drawing.Point(246, 24)
        Me.RunNumSet_Command.Name = "RunNumSet_Command"
        Me.RunNumSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RunNumSet_Command.Size = New System.Drawing.Size(107, 25)
        Me.RunNumSet_Command.TabIndex = 185
        Me.RunNumSet_Command.Text = "设置"
        Me.RunNumSet_Command.UseVisualStyleBackColor = True
        '
        'LblC_23
        '
        Me.LblC_23.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_23.ForeColor = System.Drawing.Color.Black
        Me.LblC_23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_23.Location = New System.Drawing.Point(9, 27)
        Me.LblC_23.Name = "LblC_23"
        Me.LblC_23.Size = New System.Drawing.Size(110, 21)
        Me.LblC_23.TabIndex = 176
        Me.LblC_23.Text = "开机次数"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.LblV_22)
        Me.GroupBox23.Controls.Add(Me.LblC_25)
        Me.GroupBox23.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox23.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox23.Location = New System.Drawing.Point(391, 10)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox23.Size = New System.Drawing.Size(196, 68)
        Me.GroupBox23.TabIndex = 174
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "当前模块"
        '
        'LblV_22
        '
        Me.LblV_22.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_22.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_22.Location = New System.Drawing.Point(6, 36)
        Me.LblV_22.Name = "LblV_22"
        Me.LblV_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_22.Size = New System.Drawing.Size(187, 24)
        Me.LblV_22.TabIndex = 190
        Me.LblV_22.Text = "---"
        Me.LblV_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblV_21
        '
        Me.LblV_21.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_21.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_21.Location = New System.Drawing.Point(408, 460)
        Me.LblV_21.Name = "LblV_21"
        Me.LblV_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_21.Size = New System.Drawing.Size(187, 21)
        Me.LblV_21.TabIndex = 188
        Me.LblV_21.Text = "XX:XX:XX"
        Me.LblV_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LblV_21.Visible = False
        '
        'LblC_24
        '
        Me.LblC_24.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_24.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_24.Location = New System.Drawing.Point(408, 444)
        Me.LblC_24.Name = "LblC_24"
        Me.LblC_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_24.Size = New System.Drawing.Size(187, 16)
        Me.LblC_24.TabIndex = 187
        Me.LblC_24.Text = "累计运行时间"
        Me.LblC_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LblC_24.Visible = False
        '
        'LblC_25
        '
        Me.LblC_25.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_25.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_25.Location = New System.Drawing.Point(6, 19)
        Me.LblC_25.Name = "LblC_25"
        Me.LblC_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_25.Size = New System.Drawing.Size(187, 16)
        Me.LblC_25.TabIndex = 189
        Me.LblC_25.Text = "累计开机次数"
        Me.LblC_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Groupbox11
        '
        Me.Groupbox11.Controls.Add(Me.Groupbox12)
        Me.Groupbox11.Controls.Add(Me._Frame2_89)
        Me.Groupbox11.Controls.Add(Me.Groupbox13)
        Me.Groupbox11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Groupbox11.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox11.Location = New System.Drawing.Point(7, 4)
        Me.Groupbox11.Name = "Groupbox11"
        Me.Groupbox11.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox11.Size = New System.Drawing.Size(597, 202)
        Me.Groupbox11.TabIndex = 159
        Me.Groupbox11.TabStop = False
        Me.Groupbox11.Text = "日期/时间"
        '
        'Groupbox12
        '
        Me.Groupbox12.Controls.Add(Me.DateTimePicker2)
        Me.Groupbox12.Controls.Add(Me.DateTimePicker1)
        Me.Groupbox12.Controls.Add(Me.TimeSet_Command)
        Me.Groupbox12.Controls.Add(Me.LblC_11)
        Me.Groupbox12.Controls.Add(Me.LblC_12)
        Me.Groupbox12.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Groupbox12.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox12.Location = New System.Drawing.Point(12, 24)
        Me.Groupbox12.Name = "Groupbox12"
        Me.Groupbox12.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox12.Size = New System.Drawing.Size(369, 98)
        Me.Groupbox12.TabIndex = 165
        Me.Groupbox12.TabStop = False
        Me.Groupbox12.Text = "设置模块日期/时间"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(65, 57)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(119, 24)
        Me.DateTimePicker2.TabIndex = 170
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Checked = False
        Me.DateTimePicker1.CustomFormat = "yyyy-MM-dd"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(65, 22)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(119, 24)
        Me.DateTimePicker1.TabIndex = 169
        Me.DateTimePicker1.Value = New Date(2010, 7, 12, 0, 0, 0, 0)
        '
        'TimeSet_Command
        '
        Me.TimeSet_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeSet_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.TimeSet_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimeSet_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TimeSet_Command.Location = New System.Drawing.Point(241, 37)
        Me.TimeSet_Command.Name = "TimeSet_Command"
        Me.TimeSet_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeSet_Command.Size = New System.Drawing.Size(107, 27)
        Me.TimeSet_Command.TabIndex = 166
        Me.TimeSet_Command.Text = "设置"
        Me.TimeSet_Command.UseVisualStyleBackColor = True
        '
        'LblC_11
        '
        Me.LblC_11.AutoSize = True
        Me.LblC_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_11.Location = New System.Drawing.Point(8, 22)
        Me.LblC_11.Name = "LblC_11"
        Me.LblC_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_11.Size = New System.Drawing.Size(35, 14)
        Me.LblC_11.TabIndex = 168
        Me.LblC_11.Text = "日期"
        '
        'LblC_12
        '
        Me.LblC_12.AutoSize = True
        Me.LblC_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_12.Location = New System.Drawing.Point(8, 60)
        Me.LblC_12.Name = "LblC_12"
        Me.LblC_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_12.Size = New System.Drawing.Size(35, 14)
        Me.LblC_12.TabIndex = 167
        Me.LblC_12.Text = "时间"
        '
        '_Frame2_89
        '
        Me._Frame2_89.Controls.Add(Me.PCTime_Command)
        Me._Frame2_89.Font = New System.Drawing.Font("Arial", 9.0!)
        Me._Frame2_89.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_89.Location = New System.Drawing.Point(201, 127)
        Me._Frame2_89.Name = "_Frame2_89"
        Me._Frame2_89.Padding = New System.Windows.Forms.Padding(0)
        Me._Frame2_89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_89.Size = New System.Drawing.Size(180, 64)
        Me._Frame2_89.TabIndex = 164
        Me._Frame2_89.TabStop = False
        '
        'PCTime_Command
        '
        Me.PCTime_Command.Cursor = System.Windows.Forms.Cursors.Default
        Me.PCTime_Command.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.PCTime_Command.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PCTime_Command.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PCTime_Command.Location = New System.Drawing.Point(15, 22)
        Me.PCTime_Command.Name = "PCTime_Command"
        Me.PCTime_Command.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PCTime_Command.Size = New System.Drawing.Size(151, 27)
        Me.PCTime_Command.TabIndex = 169
        Me.PCTime_Command.Text = "与电脑时间同步"
        Me.PCTime_Command.UseVisualStyleBackColor = True
        '
        'Groupbox13
        '
        Me.Groupbox13.Controls.Add(Me.LblC_13)
        Me.Groupbox13.Controls.Add(Me.LblV_11)
        Me.Groupbox13.Controls.Add(Me.LblC_14)
        Me.Groupbox13.Controls.Add(Me.LblV_12)
        Me.Groupbox13.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.Groupbox13.ForeColor = System.Drawing.Color.Blue
        Me.Groupbox13.Location = New System.Drawing.Point(391, 20)
        Me.Groupbox13.Name = "Groupbox13"
        Me.Groupbox13.Padding = New System.Windows.Forms.Padding(0)
        Me.Groupbox13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Groupbox13.Size = New System.Drawing.Size(196, 175)
        Me.Groupbox13.TabIndex = 159
        Me.Groupbox13.TabStop = False
        Me.Groupbox13.Text = "当前模块"
        '
        'LblC_13
        '
        Me.LblC_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_13.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_13.Location = New System.Drawing.Point(10, 24)
        Me.LblC_13.Name = "LblC_13"
        Me.LblC_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_13.Size = New System.Drawing.Size(183, 17)
        Me.LblC_13.TabIndex = 163
        Me.LblC_13.Text = "模块日期(yyyy-mm-dd)"
        Me.LblC_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblV_11
        '
        Me.LblV_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_11.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_11.Location = New System.Drawing.Point(6, 52)
        Me.LblV_11.Name = "LblV_11"
        Me.LblV_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_11.Size = New System.Drawing.Size(187, 28)
        Me.LblV_11.TabIndex = 162
        Me.LblV_11.Text = "XXXX-XX-XX"
        Me.LblV_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblC_14
        '
        Me.LblC_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblC_14.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.LblC_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblC_14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblC_14.Location = New System.Drawing.Point(6, 103)
        Me.LblC_14.Name = "LblC_14"
        Me.LblC_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblC_14.Size = New System.Drawing.Size(187, 17)
        Me.LblC_14.TabIndex = 161
        Me.LblC_14.Text = "模块时间(hh:mm:ss)"
        Me.LblC_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblV_12
        '
        Me.LblV_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblV_12.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblV_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_12.Location = New System.Drawing.Point(6, 126)
        Me.LblV_12.Name = "LblV_12"
        Me.LblV_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblV_12.Size = New System.Drawing.Size(187, 30)
        Me.LblV_12.TabIndex = 160
        Me.LblV_12.Text = "XX:XX:XX"
        Me.LblV_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_Calibrate_DateTime
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(706, 517)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Calibrate_DateTime"
        Me.Text = "Frm_Calibrate_DateTime"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupbox21.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox23.ResumeLayout(False)
        Me.Groupbox11.ResumeLayout(False)
        Me.Groupbox12.ResumeLayout(False)
        Me.Groupbox12.PerformLayout()
        Me._Frame2_89.ResumeLayout(False)
        Me.Groupbox13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Groupbox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_21 As System.Windows.Forms.Label
    Friend WithEvents LblC_22 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Public WithEvents RuntimeSet_Command As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Public WithEvents RunNumSet_Command As System.Windows.Forms.Button
    Friend WithEvents LblC_23 As System.Windows.Forms.Label
    Public WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Public WithEvents LblV_22 As System.Windows.Forms.Label
    Public WithEvents LblV_21 As System.Windows.Forms.Label
    Public WithEvents LblC_24 As System.Windows.Forms.Label
    Public WithEvents LblC_25 As System.Windows.Forms.Label
    Public WithEvents Groupbox11 As System.Windows.Forms.GroupBox
    Public WithEvents Groupbox12 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Public WithEvents TimeSet_Command As System.Windows.Forms.Button
    Public WithEvents LblC_11 As System.Windows.Forms.Label
    Public WithEvents LblC_12 As System.Windows.Forms.Label
    Public WithEvents _Frame2_89 As System.Windows.Forms.GroupBox
    Public WithEvents PCTime_Command As System.Windows.Forms.Button
    Public WithEvents Groupbox13 As System.Windows.Forms.GroupBox
    Public WithEvents LblC_13 As System.Windows.Forms.Label
    Public WithEvents LblV_11 As System.Windows.Forms.Label
    Public WithEvents LblC_14 As System.Windows.Forms.Label
    Public WithEvents LblV_12 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Sjzt As System.Windows.Forms.Label
End Class
