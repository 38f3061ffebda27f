<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_AIN8monitor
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblV_16 = New System.Windows.Forms.Label()
        Me.LblV_15 = New System.Windows.Forms.Label()
        Me.LblV_14 = New System.Windows.Forms.Label()
        Me.LblV_13 = New System.Windows.Forms.Label()
        Me.LblV_12 = New System.Windows.Forms.Label()
        Me.LblV_11 = New System.Windows.Forms.Label()
        Me.LblV_10 = New System.Windows.Forms.Label()
        Me.LblV_9 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblV_8 = New System.Windows.Forms.Label()
        Me.LblV_7 = New System.Windows.Forms.Label()
        Me.LblV_6 = New System.Windows.Forms.Label()
        Me.LblV_5 = New System.Windows.Forms.Label()
        Me.LblV_4 = New System.Windows.Forms.Label()
        Me.LblV_3 = New System.Windows.Forms.Label()
        Me.LblV_2 = New System.Windows.Forms.Label()
        Me.LblV_1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1045, 611)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.LblV_16)
        Me.GroupBox2.Controls.Add(Me.LblV_15)
        Me.GroupBox2.Controls.Add(Me.LblV_14)
        Me.GroupBox2.Controls.Add(Me.LblV_13)
        Me.GroupBox2.Controls.Add(Me.LblV_12)
        Me.GroupBox2.Controls.Add(Me.LblV_11)
        Me.GroupBox2.Controls.Add(Me.LblV_10)
        Me.GroupBox2.Controls.Add(Me.LblV_9)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(519, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(514, 376)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "AIN8-2"
        '
        'LblV_16
        '
        Me.LblV_16.AutoSize = True
        Me.LblV_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_16.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_16.Location = New System.Drawing.Point(254, 330)
        Me.LblV_16.Name = "LblV_16"
        Me.LblV_16.Size = New System.Drawing.Size(32, 19)
        Me.LblV_16.TabIndex = 26
        Me.LblV_16.Text = "- - -"
        Me.LblV_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_15
        '
        Me.LblV_15.AutoSize = True
        Me.LblV_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_15.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_15.Location = New System.Drawing.Point(254, 287)
        Me.LblV_15.Name = "LblV_15"
        Me.LblV_15.Size = New System.Drawing.Size(32, 19)
        Me.LblV_15.TabIndex = 25
        Me.LblV_15.Text = "- - -"
        Me.LblV_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_14
        '
        Me.LblV_14.AutoSize = True
        Me.LblV_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_14.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_14.Location = New System.Drawing.Point(254, 244)
        Me.LblV_14.Name = "LblV_14"
        Me.LblV_14.Size = New System.Drawing.Size(32, 19)
        Me.LblV_14.TabIndex = 24
        Me.LblV_14.Text = "- - -"
        Me.LblV_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_13
        '
        Me.LblV_13.AutoSize = True
        Me.LblV_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_13.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_13.Location = New System.Drawing.Point(254, 201)
        Me.LblV_13.Name = "LblV_13"
        Me.LblV_13.Size = New System.Drawing.Size(32, 19)
        Me.LblV_13.TabIndex = 23
        Me.LblV_13.Text = "- - -"
        Me.LblV_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_12
        '
        Me.LblV_12.AutoSize = True
        Me.LblV_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_12.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_12.Location = New System.Drawing.Point(254, 158)
        Me.LblV_12.Name = "LblV_12"
        Me.LblV_12.Size = New System.Drawing.Size(32, 19)
        Me.LblV_12.TabIndex = 22
        Me.LblV_12.Text = "- - -"
        Me.LblV_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_11
        '
        Me.LblV_11.AutoSize = True
        Me.LblV_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_11.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_11.Location = New System.Drawing.Point(254, 115)
        Me.LblV_11.Name = "LblV_11"
        Me.LblV_11.Size = New System.Drawing.Size(32, 19)
        Me.LblV_11.TabIndex = 21
        Me.LblV_11.Text = "- - -"
        Me.LblV_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_10
        '
        Me.LblV_10.AutoSize = True
        Me.LblV_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_10.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_10.Location = New System.Drawing.Point(254, 72)
        Me.LblV_10.Name = "LblV_10"
        Me.LblV_10.Size = New System.Drawing.Size(32, 19)
        Me.LblV_10.TabIndex = 20
        Me.LblV_10.Text = "- - -"
        Me.LblV_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_9
        '
        Me.LblV_9.AutoSize = True
        Me.LblV_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_9.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_9.Location = New System.Drawing.Point(254, 32)
        Me.LblV_9.Name = "LblV_9"
        Me.LblV_9.Size = New System.Drawing.Size(32, 19)
        Me.LblV_9.TabIndex = 19
        Me.LblV_9.Text = "- - -"
        Me.LblV_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(36, 333)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(98, 14)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "可编程传感器1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(36, 290)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 14)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "可编程传感器1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(36, 247)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(98, 14)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "可编程传感器1"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(36, 204)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 14)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "可编程传感器1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(36, 161)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 14)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "可编程传感器1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(36, 118)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 14)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "可编程传感器1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(36, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 14)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "可编程传感器1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(36, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 14)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "可编程传感器1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LblV_8)
        Me.GroupBox1.Controls.Add(Me.LblV_7)
        Me.GroupBox1.Controls.Add(Me.LblV_6)
        Me.GroupBox1.Controls.Add(Me.LblV_5)
        Me.GroupBox1.Controls.Add(Me.LblV_4)
        Me.GroupBox1.Controls.Add(Me.LblV_3)
        Me.GroupBox1.Controls.Add(Me.LblV_2)
        Me.GroupBox1.Controls.Add(Me.LblV_1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(503, 376)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "AIN8"
        '
        'LblV_8
        '
        Me.LblV_8.AutoSize = True
        Me.LblV_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_8.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_8.Location = New System.Drawing.Point(253, 330)
        Me.LblV_8.Name = "LblV_8"
        Me.LblV_8.Size = New System.Drawing.Size(32, 19)
        Me.LblV_8.TabIndex = 26
        Me.LblV_8.Text = "- - -"
        Me.LblV_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_7
        '
        Me.LblV_7.AutoSize = True
        Me.LblV_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_7.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_7.Location = New System.Drawing.Point(253, 287)
        Me.LblV_7.Name = "LblV_7"
        Me.LblV_7.Size = New System.Drawing.Size(32, 19)
        Me.LblV_7.TabIndex = 25
        Me.LblV_7.Text = "- - -"
        Me.LblV_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_6
        '
        Me.LblV_6.AutoSize = True
        Me.LblV_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_6.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_6.Location = New System.Drawing.Point(253, 244)
        Me.LblV_6.Name = "LblV_6"
        Me.LblV_6.Size = New System.Drawing.Size(32, 19)
        Me.LblV_6.TabIndex = 24
        Me.LblV_6.Text = "- - -"
        Me.LblV_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_5
        '
        Me.LblV_5.AutoSize = True
        Me.LblV_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_5.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_5.Location = New System.Drawing.Point(253, 201)
        Me.LblV_5.Name = "LblV_5"
        Me.LblV_5.Size = New System.Drawing.Size(32, 19)
        Me.LblV_5.TabIndex = 23
        Me.LblV_5.Text = "- - -"
        Me.LblV_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_4
        '
        Me.LblV_4.AutoSize = True
        Me.LblV_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_4.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_4.Location = New System.Drawing.Point(253, 158)
        Me.LblV_4.Name = "LblV_4"
        Me.LblV_4.Size = New System.Drawing.Size(32, 19)
        Me.LblV_4.TabIndex = 22
        Me.LblV_4.Text = "- - -"
        Me.LblV_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_3
        '
        Me.LblV_3.AutoSize = True
        Me.LblV_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_3.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_3.Location = New System.Drawing.Point(253, 115)
        Me.LblV_3.Name = "LblV_3"
        Me.LblV_3.Size = New System.Drawing.Size(32, 19)
        Me.LblV_3.TabIndex = 21
        Me.LblV_3.Text = "- - -"
        Me.LblV_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_2
        '
        Me.LblV_2.AutoSize = True
        Me.LblV_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_2.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_2.Location = New System.Drawing.Point(253, 72)
        Me.LblV_2.Name = "LblV_2"
        Me.LblV_2.Size = New System.Drawing.Size(32, 19)
        Me.LblV_2.TabIndex = 20
        Me.LblV_2.Text = "- - -"
        Me.LblV_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_1
        '
        Me.LblV_1.AutoSize = True
        Me.LblV_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_1.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_1.Location = New System.Drawing.Point(253, 32)
        Me.LblV_1.Name = "LblV_1"
        Me.LblV_1.Size = New System.Drawing.Size(32, 19)
        Me.LblV_1.TabIndex = 19
        Me.LblV_1.Text = "- - -"
        Me.LblV_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(36, 333)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 14)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "可编程传感器1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(36, 290)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 14)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "可编程传感器1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(36, 247)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 14)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "可编程传感器1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(36, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 14)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "可编程传感器1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(36, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 14)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "可编程传感器1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(36, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 14)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "可编程传感器1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(36, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 14)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "可编程传感器1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(36, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 14)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "可编程传感器1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_AIN8monitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1045, 611)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_AIN8monitor"
        Me.Text = "Frm_AIN8monitor"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblV_8 As System.Windows.Forms.Label
    Friend WithEvents LblV_7 As System.Windows.Forms.Label
    Friend WithEvents LblV_6 As System.Windows.Forms.Label
    Friend WithEvents LblV_5 As System.Windows.Forms.Label
    Friend WithEvents LblV_4 As System.Windows.Forms.Label
    Friend WithEvents LblV_3 As System.Windows.Forms.Label
    Friend WithEvents LblV_2 As System.Windows.Forms.Label
    Friend WithEvents LblV_1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblV_16 As System.Windows.Forms.Label
    Friend WithEvents LblV_15 As System.Windows.Forms.Label
    Friend WithEvents LblV_14 As System.Windows.Forms.Label
    Friend WithEvents LblV_13 As System.Windows.Forms.Label
    Friend WithEvents LblV_12 As System.Windows.Forms.Label
    Friend WithEvents LblV_11 As System.Windows.Forms.Label
    Friend WithEvents LblV_10 As System.Windows.Forms.Label
    Friend WithEvents LblV_9 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label

End Class
