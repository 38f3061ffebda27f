<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Out_Relay_Com
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.cboOutput23 = New System.Windows.Forms.ComboBox
        Me.cboAV23 = New System.Windows.Forms.ComboBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.cboOutput22 = New System.Windows.Forms.ComboBox
        Me.cboAV22 = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.cboOutput21 = New System.Windows.Forms.ComboBox
        Me.cboAV21 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cboOutput2 = New System.Windows.Forms.ComboBox
        Me.cboAV2 = New System.Windows.Forms.ComboBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cboOutput3 = New System.Windows.Forms.ComboBox
        Me.cboAV3 = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cboOutput1 = New System.Windows.Forms.ComboBox
        Me.cboAV1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(77, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(606, 601)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox2)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(587, 580)
        Me.GroupBox3.TabIndex = 73
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "自定义组合输出配置内容"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox10)
        Me.GroupBox2.Controls.Add(Me.GroupBox9)
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(15, 296)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(557, 270)
        Me.GroupBox2.TabIndex = 72
        Me.GroupBox2.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cboOutput23)
        Me.GroupBox10.Controls.Add(Me.cboAV23)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox10.Location = New System.Drawing.Point(294, 13)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(239, 80)
        Me.GroupBox10.TabIndex = 73
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "S3"
        '
        'cboOutput23
        '
        Me.cboOutput23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutput23.ForeColor = System.Drawing.Color.Black
        Me.cboOutput23.FormattingEnabled = True
        Me.cboOutput23.Location = New System.Drawing.Point(10, 21)
        Me.cboOutput23.MaxDropDownItems = 25
        Me.cboOutput23.Name = "cboOutput23"
        Me.cboOutput23.Size = New System.Drawing.Size(218, 22)
        Me.cboOutput23.TabIndex = 26
        '
        'cboAV23
        '
        Me.cboAV23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAV23.ForeColor = System.Drawing.Color.Black
        Me.cboAV23.FormattingEnabled = True
        Me.cboAV23.Location = New System.Drawing.Point(10, 49)
        Me.cboAV23.Name = "cboAV23"
        Me.cboAV23.Size = New System.Drawing.Size(109, 22)
        Me.cboAV23.TabIndex = 70
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.cboOutput22)
        Me.GroupBox9.Controls.Add(Me.cboAV22)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(38, 177)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(239, 80)
        Me.GroupBox9.TabIndex = 73
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "S2"
        '
        'cboOutput22
        '
        Me.cboOutput22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutput22.ForeColor = System.Drawing.Color.Black
        Me.cboOutput22.FormattingEnabled = True
        Me.cboOutput22.Location = New System.Drawing.Point(11, 20)
        Me.cboOutput22.MaxDropDownItems = 25
        Me.cboOutput22.Name = "cboOutput22"
        Me.cboOutput22.Size = New System.Drawing.Size(218, 22)
        Me.cboOutput22.TabIndex = 26
        '
        'cboAV22
        '
        Me.cboAV22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAV22.ForeColor = System.Drawing.Color.Black
        Me.cboAV22.FormattingEnabled = True
        Me.cboAV22.Location = New System.Drawing.Point(11, 48)
        Me.cboAV22.Name = "cboAV22"
        Me.cboAV22.Size = New System.Drawing.Size(109, 22)
        Me.cboAV22.TabIndex = 29
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.cboOutput21)
        Me.GroupBox8.Controls.Add(Me.cboAV21)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(38, 13)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(239, 80)
        Me.GroupBox8.TabIndex = 73
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "S1"
        '
        'cboOutput21
        '
        Me.cboOutput21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutput21.ForeColor = System.Drawing.Color.Black
        Me.cboOutput21.FormattingEnabled = True
        Me.cboOutput21.Location = New System.Drawing.Point(11, 21)
        Me.cboOutput21.MaxDropDownItems = 25
        Me.cboOutput21.Name = "cboOutput21"
        Me.cboOutput21.Size = New System.Drawing.Size(218, 22)
        Me.cboOutput21.TabIndex = 26
        '
        'cboAV21
        '
        Me.cboAV21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAV21.ForeColor = System.Drawing.Color.Black
        Me.cboAV21.FormattingEnabled = True
        Me.cboAV21.Location = New System.Drawing.Point(11, 49)
        Me.cboAV21.Name = "cboAV21"
        Me.cboAV21.Size = New System.Drawing.Size(109, 22)
        Me.cboAV21.TabIndex = 26
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(6, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 32)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "2"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Logic0
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(63, 104)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(342, 70)
        Me.PictureBox2.TabIndex = 71
        Me.PictureBox2.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(15, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(557, 270)
        Me.GroupBox1.TabIndex = 72
        Me.GroupBox1.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cboOutput2)
        Me.GroupBox7.Controls.Add(Me.cboAV2)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(38, 178)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(239, 80)
        Me.GroupBox7.TabIndex = 73
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "S2"
        '
        'cboOutput2
        '
        Me.cboOutput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutput2.ForeColor = System.Drawing.Color.Black
        Me.cboOutput2.FormattingEnabled = True
        Me.cboOutput2.Location = New System.Drawing.Point(11, 20)
        Me.cboOutput2.MaxDropDownItems = 25
        Me.cboOutput2.Name = "cboOutput2"
        Me.cboOutput2.Size = New System.Drawing.Size(218, 22)
        Me.cboOutput2.TabIndex = 26
        '
        'cboAV2
        '
        Me.cboAV2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAV2.ForeColor = System.Drawing.Color.Black
        Me.cboAV2.FormattingEnabled = True
        Me.cboAV2.Location = New System.Drawing.Point(11, 48)
        Me.cboAV2.Name = "cboAV2"
        Me.cboAV2.Size = New System.Drawing.Size(109, 22)
        Me.cboAV2.TabIndex = 29
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cboOutput3)
        Me.GroupBox6.Controls.Add(Me.cboAV3)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(294, 13)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(239, 80)
        Me.GroupBox6.TabIndex = 73
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "S3"
        '
        'cboOutput3
        '
        Me.cboOutput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutput3.ForeColor = System.Drawing.Color.Black
        Me.cboOutput3.FormattingEnabled = True
        Me.cboOutput3.Location = New System.Drawing.Point(10, 20)
        Me.cboOutput3.MaxDropDownItems = 25
        Me.cboOutput3.Name = "cboOutput3"
        Me.cboOutput3.Size = New System.Drawing.Size(218, 22)
        Me.cboOutput3.TabIndex = 26
        '
        'cboAV3
        '
        Me.cboAV3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAV3.ForeColor = System.Drawing.Color.Black
        Me.cboAV3.FormattingEnabled = True
        Me.cboAV3.Location = New System.Drawing.Point(10, 48)
        Me.cboAV3.Name = "cboAV3"
        Me.cboAV3.Size = New System.Drawing.Size(109, 22)
        Me.cboAV3.TabIndex = 70
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cboOutput1)
        Me.GroupBox5.Controls.Add(Me.cboAV1)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(38, 13)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(239, 80)
        Me.GroupBox5.TabIndex = 72
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "S1"
        '
        'cboOutput1
        '
        Me.cboOutput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOutput1.ForeColor = System.Drawing.Color.Black
        Me.cboOutput1.FormattingEnabled = True
        Me.cboOutput1.Location = New System.Drawing.Point(11, 20)
        Me.cboOutput1.MaxDropDownItems = 25
        Me.cboOutput1.Name = "cboOutput1"
        Me.cboOutput1.Size = New System.Drawing.Size(218, 22)
        Me.cboOutput1.TabIndex = 26
        '
        'cboAV1
        '
        Me.cboAV1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAV1.ForeColor = System.Drawing.Color.Black
        Me.cboAV1.FormattingEnabled = True
        Me.cboAV1.Location = New System.Drawing.Point(11, 48)
        Me.cboAV1.Name = "cboAV1"
        Me.cboAV1.Size = New System.Drawing.Size(109, 22)
        Me.cboAV1.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 20.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(6, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 32)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Logic0
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(63, 103)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(342, 70)
        Me.PictureBox1.TabIndex = 71
        Me.PictureBox1.TabStop = False
        '
        'Frm_Out_Relay_Com
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(777, 626)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Out_Relay_Com"
        Me.Text = "Frm_Out_Relay_Com"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents cboOutput23 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAV23 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents cboOutput22 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAV22 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents cboOutput21 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAV21 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents cboOutput2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAV2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cboOutput3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAV3 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cboOutput1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAV1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
