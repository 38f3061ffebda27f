<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RDCurve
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EditConfig_1 = New NorleNix.EditConfig_()
        Me.EditConfig_2 = New NorleNix.EditConfig_()
        Me.EditConfig_3 = New NorleNix.EditConfig_()
        Me.EditConfig_4 = New NorleNix.EditConfig_()
        Me.EditConfig_5 = New NorleNix.EditConfig_()
        Me.EditConfig_6 = New NorleNix.EditConfig_()
        Me.EditConfig_7 = New NorleNix.EditConfig_()
        Me.EditConfig_8 = New NorleNix.EditConfig_()
        Me.EditConfig_9 = New NorleNix.EditConfig_()
        Me.EditConfig_10 = New NorleNix.EditConfig_()
        Me.EditConfig_11 = New NorleNix.EditConfig_()
        Me.EditConfig_12 = New NorleNix.EditConfig_()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(15, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(730, 417)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EditConfig_1)
        Me.GroupBox1.Controls.Add(Me.EditConfig_2)
        Me.GroupBox1.Controls.Add(Me.EditConfig_3)
        Me.GroupBox1.Controls.Add(Me.EditConfig_4)
        Me.GroupBox1.Controls.Add(Me.EditConfig_5)
        Me.GroupBox1.Controls.Add(Me.EditConfig_6)
        Me.GroupBox1.Controls.Add(Me.EditConfig_7)
        Me.GroupBox1.Controls.Add(Me.EditConfig_8)
        Me.GroupBox1.Controls.Add(Me.EditConfig_9)
        Me.GroupBox1.Controls.Add(Me.EditConfig_10)
        Me.GroupBox1.Controls.Add(Me.EditConfig_11)
        Me.GroupBox1.Controls.Add(Me.EditConfig_12)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(700, 407)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "第1点转速"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1.0R
        Me.EditConfig_1.CNumMax = 4000.0R
        Me.EditConfig_1.CNumMin = 0.0R
        Me.EditConfig_1.CNumPoint = 0.0R
        Me.EditConfig_1.CRange = "(0-4000)r/min"
        Me.EditConfig_1.CTrackMax = 4000.0R
        Me.EditConfig_1.CTrackMin = 0.0R
        Me.EditConfig_1.CUnit = "r/min"
        Me.EditConfig_1.CValue = CType(0, Long)
        Me.EditConfig_1.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_1.Location = New System.Drawing.Point(10, 25)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_1.TabIndex = 1
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "第2点转速"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1.0R
        Me.EditConfig_2.CNumMax = 4000.0R
        Me.EditConfig_2.CNumMin = 0.0R
        Me.EditConfig_2.CNumPoint = 0.0R
        Me.EditConfig_2.CRange = "(0-4000)r/min"
        Me.EditConfig_2.CTrackMax = 4000.0R
        Me.EditConfig_2.CTrackMin = 0.0R
        Me.EditConfig_2.CUnit = "r/min"
        Me.EditConfig_2.CValue = CType(0, Long)
        Me.EditConfig_2.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_2.Location = New System.Drawing.Point(10, 56)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_2.TabIndex = 2
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "第3点转速"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1.0R
        Me.EditConfig_3.CNumMax = 4000.0R
        Me.EditConfig_3.CNumMin = 0.0R
        Me.EditConfig_3.CNumPoint = 0.0R
        Me.EditConfig_3.CRange = "(0-4000)r/min"
        Me.EditConfig_3.CTrackMax = 4000.0R
        Me.EditConfig_3.CTrackMin = 0.0R
        Me.EditConfig_3.CUnit = "r/min"
        Me.EditConfig_3.CValue = CType(0, Long)
        Me.EditConfig_3.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_3.Location = New System.Drawing.Point(10, 87)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_3.TabIndex = 3
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "第4点转速"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1.0R
        Me.EditConfig_4.CNumMax = 4000.0R
        Me.EditConfig_4.CNumMin = 0.0R
        Me.EditConfig_4.CNumPoint = 0.0R
        Me.EditConfig_4.CRange = "(0-4000)r/min"
        Me.EditConfig_4.CTrackMax = 4000.0R
        Me.EditConfig_4.CTrackMin = 0.0R
        Me.EditConfig_4.CUnit = "r/min"
        Me.EditConfig_4.CValue = CType(0, Long)
        Me.EditConfig_4.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_4.Location = New System.Drawing.Point(10, 118)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_4.TabIndex = 4
        '
        'EditConfig_5
        '
        Me.EditConfig_5.CName = "第5点转速"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1.0R
        Me.EditConfig_5.CNumMax = 4000.0R
        Me.EditConfig_5.CNumMin = 0.0R
        Me.EditConfig_5.CNumPoint = 0.0R
        Me.EditConfig_5.CRange = "(0-4000)r/min"
        Me.EditConfig_5.CTrackMax = 4000.0R
        Me.EditConfig_5.CTrackMin = 0.0R
        Me.EditConfig_5.CUnit = "r/min"
        Me.EditConfig_5.CValue = CType(0, Long)
        Me.EditConfig_5.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_5.Location = New System.Drawing.Point(10, 149)
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_5.TabIndex = 5
        '
        'EditConfig_6
        '
        Me.EditConfig_6.CName = "第6点转速"
        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1.0R
        Me.EditConfig_6.CNumMax = 4000.0R
        Me.EditConfig_6.CNumMin = 0.0R
        Me.EditConfig_6.CNumPoint = 0.0R
        Me.EditConfig_6.CRange = "(0-4000)r/min"
        Me.EditConfig_6.CTrackMax = 4000.0R
        Me.EditConfig_6.CTrackMin = 0.0R
        Me.EditConfig_6.CUnit = "r/min"
        Me.EditConfig_6.CValue = CType(0, Long)
        Me.EditConfig_6.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_6.Location = New System.Drawing.Point(10, 180)
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_6.TabIndex = 6
        '
        'EditConfig_7
        '
        Me.EditConfig_7.CName = "第1点压力"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1.0R
        Me.EditConfig_7.CNumMax = 9999.0R
        Me.EditConfig_7.CNumMin = 0.0R
        Me.EditConfig_7.CNumPoint = 0.0R
        Me.EditConfig_7.CRange = "(0-9999)kPa"
        Me.EditConfig_7.CTrackMax = 9999.0R
        Me.EditConfig_7.CTrackMin = 0.0R
        Me.EditConfig_7.CUnit = "kPa"
        Me.EditConfig_7.CValue = CType(0, Long)
        Me.EditConfig_7.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_7.Location = New System.Drawing.Point(10, 211)
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_7.TabIndex = 7
        '
        'EditConfig_8
        '
        Me.EditConfig_8.CName = "第2点压力"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1.0R
        Me.EditConfig_8.CNumMax = 9999.0R
        Me.EditConfig_8.CNumMin = 0.0R
        Me.EditConfig_8.CNumPoint = 0.0R
        Me.EditConfig_8.CRange = "(0-9999)kPa"
        Me.EditConfig_8.CTrackMax = 9999.0R
        Me.EditConfig_8.CTrackMin = 0.0R
        Me.EditConfig_8.CUnit = "kPa"
        Me.EditConfig_8.CValue = CType(0, Long)
        Me.EditConfig_8.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_8.Location = New System.Drawing.Point(10, 242)
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_8.TabIndex = 8
        '
        'EditConfig_9
        '
        Me.EditConfig_9.CName = "第3点压力"
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1.0R
        Me.EditConfig_9.CNumMax = 9999.0R
        Me.EditConfig_9.CNumMin = 0.0R
        Me.EditConfig_9.CNumPoint = 0.0R
        Me.EditConfig_9.CRange = "(0-9999)kPa"
        Me.EditConfig_9.CTrackMax = 9999.0R
        Me.EditConfig_9.CTrackMin = 0.0R
        Me.EditConfig_9.CUnit = "kPa"
        Me.EditConfig_9.CValue = CType(0, Long)
        Me.EditConfig_9.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_9.Location = New System.Drawing.Point(10, 273)
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_9.TabIndex = 9
        '
        'EditConfig_10
        '
        Me.EditConfig_10.CName = "第4点压力"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1.0R
        Me.EditConfig_10.CNumMax = 9999.0R
        Me.EditConfig_10.CNumMin = 0.0R
        Me.EditConfig_10.CNumPoint = 0.0R
        Me.EditConfig_10.CRange = "(0-9999)kPa"
        Me.EditConfig_10.CTrackMax = 9999.0R
        Me.EditConfig_10.CTrackMin = 0.0R
        Me.EditConfig_10.CUnit = "kPa"
        Me.EditConfig_10.CValue = CType(0, Long)
        Me.EditConfig_10.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_10.Location = New System.Drawing.Point(10, 304)
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_10.TabIndex = 10
        '
        'EditConfig_11
        '
        Me.EditConfig_11.CName = "第5点压力"
        Me.EditConfig_11.CNTScale = CType(1, Long)
        Me.EditConfig_11.CNumIncrement = 1.0R
        Me.EditConfig_11.CNumMax = 9999.0R
        Me.EditConfig_11.CNumMin = 0.0R
        Me.EditConfig_11.CNumPoint = 0.0R
        Me.EditConfig_11.CRange = "(0-9999)kPa"
        Me.EditConfig_11.CTrackMax = 9999.0R
        Me.EditConfig_11.CTrackMin = 0.0R
        Me.EditConfig_11.CUnit = "kPa"
        Me.EditConfig_11.CValue = CType(0, Long)
        Me.EditConfig_11.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_11.Location = New System.Drawing.Point(10, 335)
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_11.TabIndex = 11
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "第6点压力"
        Me.EditConfig_12.CNTScale = CType(1, Long)
        Me.EditConfig_12.CNumIncrement = 1.0R
        Me.EditConfig_12.CNumMax = 9999.0R
        Me.EditConfig_12.CNumMin = 0.0R
        Me.EditConfig_12.CNumPoint = 0.0R
        Me.EditConfig_12.CRange = "(0-9999)kPa"
        Me.EditConfig_12.CTrackMax = 9999.0R
        Me.EditConfig_12.CTrackMin = 0.0R
        Me.EditConfig_12.CUnit = "kPa"
        Me.EditConfig_12.CValue = CType(0, Long)
        Me.EditConfig_12.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_12.Location = New System.Drawing.Point(10, 366)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_12.TabIndex = 12
        '
        'Frm_RDCurve
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(760, 437)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_RDCurve"
        Me.Text = "转速压力曲线"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig_1 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_2 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_3 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_4 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_5 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_6 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_7 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_8 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_9 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_10 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_11 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_12 As NorleNix.EditConfig_
End Class
