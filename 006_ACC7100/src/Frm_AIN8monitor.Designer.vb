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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.LblV_1 = New System.Windows.Forms.Label
        Me.LblV_2 = New System.Windows.Forms.Label
        Me.LblV_3 = New System.Windows.Forms.Label
        Me.LblV_4 = New System.Windows.Forms.Label
        Me.LblV_5 = New System.Windows.Forms.Label
        Me.LblV_6 = New System.Windows.Forms.Label
        Me.LblV_7 = New System.Windows.Forms.Label
        Me.LblV_8 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(638, 611)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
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
        Me.GroupBox1.Location = New System.Drawing.Point(47, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(507, 472)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "AIN8"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(49, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 14)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "可编程传感器1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(49, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 14)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "可编程传感器1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(49, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 14)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "可编程传感器1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(49, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 14)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "可编程传感器1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(49, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 14)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "可编程传感器1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(49, 267)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 14)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "可编程传感器1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(49, 310)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 14)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "可编程传感器1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(49, 353)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 14)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "可编程传感器1"
        '
        'LblV_1
        '
        Me.LblV_1.AutoSize = True
        Me.LblV_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_1.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_1.Location = New System.Drawing.Point(265, 52)
        Me.LblV_1.Name = "LblV_1"
        Me.LblV_1.Size = New System.Drawing.Size(32, 19)
        Me.LblV_1.TabIndex = 19
        Me.LblV_1.Text = "- - -"
        Me.LblV_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_2
        '
        Me.LblV_2.AutoSize = True
        Me.LblV_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_2.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_2.Location = New System.Drawing.Point(265, 92)
        Me.LblV_2.Name = "LblV_2"
        Me.LblV_2.Size = New System.Drawing.Size(32, 19)
        Me.LblV_2.TabIndex = 20
        Me.LblV_2.Text = "- - -"
        Me.LblV_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_3
        '
        Me.LblV_3.AutoSize = True
        Me.LblV_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_3.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_3.Location = New System.Drawing.Point(265, 135)
        Me.LblV_3.Name = "LblV_3"
        Me.LblV_3.Size = New System.Drawing.Size(32, 19)
        Me.LblV_3.TabIndex = 21
        Me.LblV_3.Text = "- - -"
        Me.LblV_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_4
        '
        Me.LblV_4.AutoSize = True
        Me.LblV_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_4.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_4.Location = New System.Drawing.Point(265, 178)
        Me.LblV_4.Name = "LblV_4"
        Me.LblV_4.Size = New System.Drawing.Size(32, 19)
        Me.LblV_4.TabIndex = 22
        Me.LblV_4.Text = "- - -"
        Me.LblV_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_5
        '
        Me.LblV_5.AutoSize = True
        Me.LblV_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_5.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_5.Location = New System.Drawing.Point(265, 221)
        Me.LblV_5.Name = "LblV_5"
        Me.LblV_5.Size = New System.Drawing.Size(32, 19)
        Me.LblV_5.TabIndex = 23
        Me.LblV_5.Text = "- - -"
        Me.LblV_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_6
        '
        Me.LblV_6.AutoSize = True
        Me.LblV_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_6.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_6.Location = New System.Drawing.Point(265, 264)
        Me.LblV_6.Name = "LblV_6"
        Me.LblV_6.Size = New System.Drawing.Size(32, 19)
        Me.LblV_6.TabIndex = 24
        Me.LblV_6.Text = "- - -"
        Me.LblV_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_7
        '
        Me.LblV_7.AutoSize = True
        Me.LblV_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_7.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_7.Location = New System.Drawing.Point(265, 307)
        Me.LblV_7.Name = "LblV_7"
        Me.LblV_7.Size = New System.Drawing.Size(32, 19)
        Me.LblV_7.TabIndex = 25
        Me.LblV_7.Text = "- - -"
        Me.LblV_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblV_8
        '
        Me.LblV_8.AutoSize = True
        Me.LblV_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblV_8.ForeColor = System.Drawing.Color.Sienna
        Me.LblV_8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LblV_8.Location = New System.Drawing.Point(265, 350)
        Me.LblV_8.Name = "LblV_8"
        Me.LblV_8.Size = New System.Drawing.Size(32, 19)
        Me.LblV_8.TabIndex = 26
        Me.LblV_8.Text = "- - -"
        Me.LblV_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Frm_AIN8monitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(638, 611)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_AIN8monitor"
        Me.Text = "Frm_AIN8monitor"
        Me.Panel1.ResumeLayout(False)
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
End Class
