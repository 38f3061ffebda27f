<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Sensor_5_8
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(760, 29)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Size = New System.Drawing.Size(170, 16)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox1.Size = New System.Drawing.Size(300, 21)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.EditConfig_2 = New NorleNix.EditConfig_()
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumMax = 20
        Me.EditConfig_2.CRange = "(0-20)"
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(760, 29)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(3, 6)
        Me.Label3.Size = New System.Drawing.Size(170, 16)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox3.Size = New System.Drawing.Size(300, 21)
        Me.Panel3.Controls.Add(Me.ComboBox3)
        Me.EditConfig_4 = New NorleNix.EditConfig_()
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumMax = 65535
        Me.EditConfig_4.CRange = "(0-65535)"
        Me.EditConfig_5 = New NorleNix.EditConfig_()
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumMax = 65535
        Me.EditConfig_5.CRange = "(0-65535)"
        Me.EditConfig_6 = New NorleNix.EditConfig_()
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumMax = 65535
        Me.EditConfig_6.CRange = "(0-65535)"
        Me.EditConfig_7 = New NorleNix.EditConfig_()
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumMax = 65535
        Me.EditConfig_7.CRange = "(0-65535)"
        Me.EditConfig_8 = New NorleNix.EditConfig_()
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_8.CNumMin = 0
        Me.EditConfig_8.CNumMax = 65535
        Me.EditConfig_8.CRange = "(0-65535)"
        Me.EditConfig_9 = New NorleNix.EditConfig_()
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumMax = 65535
        Me.EditConfig_9.CRange = "(0-65535)"
        Me.EditConfig_10 = New NorleNix.EditConfig_()
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumMax = 65535
        Me.EditConfig_10.CRange = "(0-65535)"
        Me.EditConfig_11 = New NorleNix.EditConfig_()
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumMax = 65535
        Me.EditConfig_11.CRange = "(0-65535)"
        Me.EditConfig_12 = New NorleNix.EditConfig_()
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumMax = 65535
        Me.EditConfig_12.CRange = "(0-65535)"
        Me.EditConfig_13 = New NorleNix.EditConfig_()
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumMax = 65535
        Me.EditConfig_13.CRange = "(0-65535)"
        Me.EditConfig_14 = New NorleNix.EditConfig_()
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumMax = 65535
        Me.EditConfig_14.CRange = "(0-65535)"
        Me.EditConfig_15 = New NorleNix.EditConfig_()
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumMax = 65535
        Me.EditConfig_15.CRange = "(0-65535)"
        Me.EditConfig_16 = New NorleNix.EditConfig_()
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumMax = 65535
        Me.EditConfig_16.CRange = "(0-65535)"
        Me.EditConfig_17 = New NorleNix.EditConfig_()
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumMax = 65535
        Me.EditConfig_17.CRange = "(0-65535)"
        Me.EditConfig_18 = New NorleNix.EditConfig_()
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_18.CNumMin = 0
        Me.EditConfig_18.CNumMax = 65535
        Me.EditConfig_18.CRange = "(0-65535)"
        Me.EditConfig_19 = New NorleNix.EditConfig_()
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumMax = 65535
        Me.EditConfig_19.CRange = "(0-65535)"
        Me.EditConfig_20 = New NorleNix.EditConfig_()
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_20.CNumMin = 0
        Me.EditConfig_20.CNumMax = 65535
        Me.EditConfig_20.CRange = "(0-65535)"
        Me.EditConfig_21 = New NorleNix.EditConfig_()
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_21.CNumMin = 0
        Me.EditConfig_21.CNumMax = 65535
        Me.EditConfig_21.CRange = "(0-65535)"
        Me.EditConfig_22 = New NorleNix.EditConfig_()
        Me.EditConfig_22.Name = "EditConfig_22"
        Me.EditConfig_22.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_22.CNumMin = 0
        Me.EditConfig_22.CNumMax = 65535
        Me.EditConfig_22.CRange = "(0-65535)"
        Me.EditConfig_23 = New NorleNix.EditConfig_()
        Me.EditConfig_23.Name = "EditConfig_23"
        Me.EditConfig_23.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_23.CNumMin = 0
        Me.EditConfig_23.CNumMax = 65535
        Me.EditConfig_23.CRange = "(0-65535)"
        Me.EditConfig_24 = New NorleNix.EditConfig_()
        Me.EditConfig_24.Name = "EditConfig_24"
        Me.EditConfig_24.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_24.CNumMin = 0
        Me.EditConfig_24.CNumMax = 65535
        Me.EditConfig_24.CRange = "(0-65535)"
        Me.EditConfig_25 = New NorleNix.EditConfig_()
        Me.EditConfig_25.Name = "EditConfig_25"
        Me.EditConfig_25.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_25.CNumMin = 0
        Me.EditConfig_25.CNumMax = 65535
        Me.EditConfig_25.CRange = "(0-65535)"
        Me.EditConfig_26 = New NorleNix.EditConfig_()
        Me.EditConfig_26.Name = "EditConfig_26"
        Me.EditConfig_26.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_26.CNumMin = 0
        Me.EditConfig_26.CNumMax = 65535
        Me.EditConfig_26.CRange = "(0-65535)"
        Me.EditConfig_27 = New NorleNix.EditConfig_()
        Me.EditConfig_27.Name = "EditConfig_27"
        Me.EditConfig_27.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_27.CNumMin = 0
        Me.EditConfig_27.CNumMax = 65535
        Me.EditConfig_27.CRange = "(0-65535)"
        Me.EditConfig_28 = New NorleNix.EditConfig_()
        Me.EditConfig_28.Name = "EditConfig_28"
        Me.EditConfig_28.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_28.CNumMin = 0
        Me.EditConfig_28.CNumMax = 65535
        Me.EditConfig_28.CRange = "(0-65535)"
        Me.EditConfig_29 = New NorleNix.EditConfig_()
        Me.EditConfig_29.Name = "EditConfig_29"
        Me.EditConfig_29.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_29.CNumMin = 0
        Me.EditConfig_29.CNumMax = 65535
        Me.EditConfig_29.CRange = "(0-65535)"
        Me.EditConfig_30 = New NorleNix.EditConfig_()
        Me.EditConfig_30.Name = "EditConfig_30"
        Me.EditConfig_30.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_30.CNumMin = 0
        Me.EditConfig_30.CNumMax = 65535
        Me.EditConfig_30.CRange = "(0-65535)"
        Me.EditConfig_31 = New NorleNix.EditConfig_()
        Me.EditConfig_31.Name = "EditConfig_31"
        Me.EditConfig_31.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_31.CNumMin = 0
        Me.EditConfig_31.CNumMax = 65535
        Me.EditConfig_31.CRange = "(0-65535)"
        Me.EditConfig_32 = New NorleNix.EditConfig_()
        Me.EditConfig_32.Name = "EditConfig_32"
        Me.EditConfig_32.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_32.CNumMin = 0
        Me.EditConfig_32.CNumMax = 65535
        Me.EditConfig_32.CRange = "(0-65535)"
        Me.EditConfig_33 = New NorleNix.EditConfig_()
        Me.EditConfig_33.Name = "EditConfig_33"
        Me.EditConfig_33.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_33.CNumMin = 0
        Me.EditConfig_33.CNumMax = 65535
        Me.EditConfig_33.CRange = "(0-65535)"
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(760, 29)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label34.Name = "Label34"
        Me.Label34.Location = New System.Drawing.Point(3, 6)
        Me.Label34.Size = New System.Drawing.Size(170, 16)
        Me.Panel34.Controls.Add(Me.Label34)
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Location = New System.Drawing.Point(180, 3)
        Me.TextBox34.Size = New System.Drawing.Size(300, 21)
        Me.Panel34.Controls.Add(Me.TextBox34)
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblTitle
        '
        Me.LblTitle.Font = New System.Drawing.Font("SimSun", 10.5!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(760, 24)
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.WrapContents = False
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Controls.Add(Me.LblTitle)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_4)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_5)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_6)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_7)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_8)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_9)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_10)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_11)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_12)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_13)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_14)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_15)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_16)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_17)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_18)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_19)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_20)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_21)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_22)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_23)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_24)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_25)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_26)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_27)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_28)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_29)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_30)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_31)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_32)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_33)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel34)
        '
        'Frm_Sensor_5_8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Frm_Sensor_5_8"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_2 As NorleNix.EditConfig_
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_4 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_5 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_6 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_7 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_8 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_9 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_10 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_11 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_12 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_13 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_14 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_15 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_16 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_17 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_18 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_19 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_20 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_21 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_22 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_23 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_24 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_25 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_26 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_27 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_28 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_29 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_30 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_31 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_32 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_33 As NorleNix.EditConfig_
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
End Class
