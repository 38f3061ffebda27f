<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Sensor_2ECUOilPress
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
        Me.EditConfig_13 = New NorleNix.EditConfig_()
        Me.EditConfig_14 = New NorleNix.EditConfig_()
        Me.EditConfig_15 = New NorleNix.EditConfig_()
        Me.EditConfig_16 = New NorleNix.EditConfig_()
        Me.EditConfig_17 = New NorleNix.EditConfig_()
        Me.EditConfig_18 = New NorleNix.EditConfig_()
        Me.EditConfig_19 = New NorleNix.EditConfig_()
        Me.EditConfig_20 = New NorleNix.EditConfig_()
        Me.EditConfig_21 = New NorleNix.EditConfig_()
        Me.EditConfig_22 = New NorleNix.EditConfig_()
        Me.EditConfig_23 = New NorleNix.EditConfig_()
        Me.EditConfig_24 = New NorleNix.EditConfig_()
        Me.EditConfig_25 = New NorleNix.EditConfig_()
        Me.EditConfig_26 = New NorleNix.EditConfig_()
        Me.EditConfig_27 = New NorleNix.EditConfig_()
        Me.EditConfig_28 = New NorleNix.EditConfig_()
        Me.EditConfig_29 = New NorleNix.EditConfig_()
        Me.EditConfig_30 = New NorleNix.EditConfig_()
        Me.EditConfig_31 = New NorleNix.EditConfig_()
        Me.EditConfig_32 = New NorleNix.EditConfig_()
        Me.EditConfig_33 = New NorleNix.EditConfig_()
        Me.EditConfig_34 = New NorleNix.EditConfig_()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.Panel1.Size = New System.Drawing.Size(730, 1129)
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
        Me.GroupBox1.Controls.Add(Me.EditConfig_13)
        Me.GroupBox1.Controls.Add(Me.EditConfig_14)
        Me.GroupBox1.Controls.Add(Me.EditConfig_15)
        Me.GroupBox1.Controls.Add(Me.EditConfig_16)
        Me.GroupBox1.Controls.Add(Me.EditConfig_17)
        Me.GroupBox1.Controls.Add(Me.EditConfig_18)
        Me.GroupBox1.Controls.Add(Me.EditConfig_19)
        Me.GroupBox1.Controls.Add(Me.EditConfig_20)
        Me.GroupBox1.Controls.Add(Me.EditConfig_21)
        Me.GroupBox1.Controls.Add(Me.EditConfig_22)
        Me.GroupBox1.Controls.Add(Me.EditConfig_23)
        Me.GroupBox1.Controls.Add(Me.EditConfig_24)
        Me.GroupBox1.Controls.Add(Me.EditConfig_25)
        Me.GroupBox1.Controls.Add(Me.EditConfig_26)
        Me.GroupBox1.Controls.Add(Me.EditConfig_27)
        Me.GroupBox1.Controls.Add(Me.EditConfig_28)
        Me.GroupBox1.Controls.Add(Me.EditConfig_29)
        Me.GroupBox1.Controls.Add(Me.EditConfig_30)
        Me.GroupBox1.Controls.Add(Me.EditConfig_31)
        Me.GroupBox1.Controls.Add(Me.EditConfig_32)
        Me.GroupBox1.Controls.Add(Me.EditConfig_33)
        Me.GroupBox1.Controls.Add(Me.EditConfig_34)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(700, 1119)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "传感器参数52"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1.0R
        Me.EditConfig_1.CNumMax = 65535.0R
        Me.EditConfig_1.CNumMin = 0.0R
        Me.EditConfig_1.CNumPoint = 0.0R
        Me.EditConfig_1.CRange = "(0-65535)"
        Me.EditConfig_1.CTrackMax = 65535.0R
        Me.EditConfig_1.CTrackMin = 0.0R
        Me.EditConfig_1.CUnit = ""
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
        Me.EditConfig_2.CName = "传感器参数53"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1.0R
        Me.EditConfig_2.CNumMax = 65535.0R
        Me.EditConfig_2.CNumMin = 0.0R
        Me.EditConfig_2.CNumPoint = 0.0R
        Me.EditConfig_2.CRange = "(0-65535)"
        Me.EditConfig_2.CTrackMax = 65535.0R
        Me.EditConfig_2.CTrackMin = 0.0R
        Me.EditConfig_2.CUnit = ""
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
        Me.EditConfig_3.CName = "传感器参数54"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1.0R
        Me.EditConfig_3.CNumMax = 65535.0R
        Me.EditConfig_3.CNumMin = 0.0R
        Me.EditConfig_3.CNumPoint = 0.0R
        Me.EditConfig_3.CRange = "(0-65535)"
        Me.EditConfig_3.CTrackMax = 65535.0R
        Me.EditConfig_3.CTrackMin = 0.0R
        Me.EditConfig_3.CUnit = ""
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
        Me.EditConfig_4.CName = "传感器参数55"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1.0R
        Me.EditConfig_4.CNumMax = 65535.0R
        Me.EditConfig_4.CNumMin = 0.0R
        Me.EditConfig_4.CNumPoint = 0.0R
        Me.EditConfig_4.CRange = "(0-65535)"
        Me.EditConfig_4.CTrackMax = 65535.0R
        Me.EditConfig_4.CTrackMin = 0.0R
        Me.EditConfig_4.CUnit = ""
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
        Me.EditConfig_5.CName = "传感器参数56"
        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1.0R
        Me.EditConfig_5.CNumMax = 65535.0R
        Me.EditConfig_5.CNumMin = 0.0R
        Me.EditConfig_5.CNumPoint = 0.0R
        Me.EditConfig_5.CRange = "(0-65535)"
        Me.EditConfig_5.CTrackMax = 65535.0R
        Me.EditConfig_5.CTrackMin = 0.0R
        Me.EditConfig_5.CUnit = ""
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
        Me.EditConfig_6.CName = "传感器参数57"
        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1.0R
        Me.EditConfig_6.CNumMax = 65535.0R
        Me.EditConfig_6.CNumMin = 0.0R
        Me.EditConfig_6.CNumPoint = 0.0R
        Me.EditConfig_6.CRange = "(0-65535)"
        Me.EditConfig_6.CTrackMax = 65535.0R
        Me.EditConfig_6.CTrackMin = 0.0R
        Me.EditConfig_6.CUnit = ""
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
        Me.EditConfig_7.CName = "传感器参数58"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1.0R
        Me.EditConfig_7.CNumMax = 65535.0R
        Me.EditConfig_7.CNumMin = 0.0R
        Me.EditConfig_7.CNumPoint = 0.0R
        Me.EditConfig_7.CRange = "(0-65535)"
        Me.EditConfig_7.CTrackMax = 65535.0R
        Me.EditConfig_7.CTrackMin = 0.0R
        Me.EditConfig_7.CUnit = ""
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
        Me.EditConfig_8.CName = "传感器参数59"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1.0R
        Me.EditConfig_8.CNumMax = 65535.0R
        Me.EditConfig_8.CNumMin = 0.0R
        Me.EditConfig_8.CNumPoint = 0.0R
        Me.EditConfig_8.CRange = "(0-65535)"
        Me.EditConfig_8.CTrackMax = 65535.0R
        Me.EditConfig_8.CTrackMin = 0.0R
        Me.EditConfig_8.CUnit = ""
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
        Me.EditConfig_9.CName = "传感器参数60"
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1.0R
        Me.EditConfig_9.CNumMax = 65535.0R
        Me.EditConfig_9.CNumMin = 0.0R
        Me.EditConfig_9.CNumPoint = 0.0R
        Me.EditConfig_9.CRange = "(0-65535)"
        Me.EditConfig_9.CTrackMax = 65535.0R
        Me.EditConfig_9.CTrackMin = 0.0R
        Me.EditConfig_9.CUnit = ""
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
        Me.EditConfig_10.CName = "传感器参数61"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1.0R
        Me.EditConfig_10.CNumMax = 65535.0R
        Me.EditConfig_10.CNumMin = 0.0R
        Me.EditConfig_10.CNumPoint = 0.0R
        Me.EditConfig_10.CRange = "(0-65535)"
        Me.EditConfig_10.CTrackMax = 65535.0R
        Me.EditConfig_10.CTrackMin = 0.0R
        Me.EditConfig_10.CUnit = ""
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
        Me.EditConfig_11.CName = "传感器参数62"
        Me.EditConfig_11.CNTScale = CType(1, Long)
        Me.EditConfig_11.CNumIncrement = 1.0R
        Me.EditConfig_11.CNumMax = 65535.0R
        Me.EditConfig_11.CNumMin = 0.0R
        Me.EditConfig_11.CNumPoint = 0.0R
        Me.EditConfig_11.CRange = "(0-65535)"
        Me.EditConfig_11.CTrackMax = 65535.0R
        Me.EditConfig_11.CTrackMin = 0.0R
        Me.EditConfig_11.CUnit = ""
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
        Me.EditConfig_12.CName = "传感器参数63"
        Me.EditConfig_12.CNTScale = CType(1, Long)
        Me.EditConfig_12.CNumIncrement = 1.0R
        Me.EditConfig_12.CNumMax = 65535.0R
        Me.EditConfig_12.CNumMin = 0.0R
        Me.EditConfig_12.CNumPoint = 0.0R
        Me.EditConfig_12.CRange = "(0-65535)"
        Me.EditConfig_12.CTrackMax = 65535.0R
        Me.EditConfig_12.CTrackMin = 0.0R
        Me.EditConfig_12.CUnit = ""
        Me.EditConfig_12.CValue = CType(0, Long)
        Me.EditConfig_12.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_12.Location = New System.Drawing.Point(10, 366)
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_12.TabIndex = 12
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "传感器参数64"
        Me.EditConfig_13.CNTScale = CType(1, Long)
        Me.EditConfig_13.CNumIncrement = 1.0R
        Me.EditConfig_13.CNumMax = 65535.0R
        Me.EditConfig_13.CNumMin = 0.0R
        Me.EditConfig_13.CNumPoint = 0.0R
        Me.EditConfig_13.CRange = "(0-65535)"
        Me.EditConfig_13.CTrackMax = 65535.0R
        Me.EditConfig_13.CTrackMin = 0.0R
        Me.EditConfig_13.CUnit = ""
        Me.EditConfig_13.CValue = CType(0, Long)
        Me.EditConfig_13.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_13.Location = New System.Drawing.Point(10, 397)
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_13.TabIndex = 13
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "传感器参数65"
        Me.EditConfig_14.CNTScale = CType(1, Long)
        Me.EditConfig_14.CNumIncrement = 1.0R
        Me.EditConfig_14.CNumMax = 65535.0R
        Me.EditConfig_14.CNumMin = 0.0R
        Me.EditConfig_14.CNumPoint = 0.0R
        Me.EditConfig_14.CRange = "(0-65535)"
        Me.EditConfig_14.CTrackMax = 65535.0R
        Me.EditConfig_14.CTrackMin = 0.0R
        Me.EditConfig_14.CUnit = ""
        Me.EditConfig_14.CValue = CType(0, Long)
        Me.EditConfig_14.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_14.Location = New System.Drawing.Point(10, 428)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_14.TabIndex = 14
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "传感器参数66"
        Me.EditConfig_15.CNTScale = CType(1, Long)
        Me.EditConfig_15.CNumIncrement = 1.0R
        Me.EditConfig_15.CNumMax = 65535.0R
        Me.EditConfig_15.CNumMin = 0.0R
        Me.EditConfig_15.CNumPoint = 0.0R
        Me.EditConfig_15.CRange = "(0-65535)"
        Me.EditConfig_15.CTrackMax = 65535.0R
        Me.EditConfig_15.CTrackMin = 0.0R
        Me.EditConfig_15.CUnit = ""
        Me.EditConfig_15.CValue = CType(0, Long)
        Me.EditConfig_15.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_15.Location = New System.Drawing.Point(10, 459)
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_15.TabIndex = 15
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "传感器参数67"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1.0R
        Me.EditConfig_16.CNumMax = 65535.0R
        Me.EditConfig_16.CNumMin = 0.0R
        Me.EditConfig_16.CNumPoint = 0.0R
        Me.EditConfig_16.CRange = "(0-65535)"
        Me.EditConfig_16.CTrackMax = 65535.0R
        Me.EditConfig_16.CTrackMin = 0.0R
        Me.EditConfig_16.CUnit = ""
        Me.EditConfig_16.CValue = CType(0, Long)
        Me.EditConfig_16.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_16.Location = New System.Drawing.Point(10, 490)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_16.TabIndex = 16
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "传感器参数68"
        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1.0R
        Me.EditConfig_17.CNumMax = 65535.0R
        Me.EditConfig_17.CNumMin = 0.0R
        Me.EditConfig_17.CNumPoint = 0.0R
        Me.EditConfig_17.CRange = "(0-65535)"
        Me.EditConfig_17.CTrackMax = 65535.0R
        Me.EditConfig_17.CTrackMin = 0.0R
        Me.EditConfig_17.CUnit = ""
        Me.EditConfig_17.CValue = CType(0, Long)
        Me.EditConfig_17.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_17.Location = New System.Drawing.Point(10, 521)
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_17.TabIndex = 17
        '
        'EditConfig_18
        '
        Me.EditConfig_18.CName = "传感器参数69"
        Me.EditConfig_18.CNTScale = CType(1, Long)
        Me.EditConfig_18.CNumIncrement = 1.0R
        Me.EditConfig_18.CNumMax = 65535.0R
        Me.EditConfig_18.CNumMin = 0.0R
        Me.EditConfig_18.CNumPoint = 0.0R
        Me.EditConfig_18.CRange = "(0-65535)"
        Me.EditConfig_18.CTrackMax = 65535.0R
        Me.EditConfig_18.CTrackMin = 0.0R
        Me.EditConfig_18.CUnit = ""
        Me.EditConfig_18.CValue = CType(0, Long)
        Me.EditConfig_18.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_18.Location = New System.Drawing.Point(10, 552)
        Me.EditConfig_18.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_18.TabIndex = 18
        '
        'EditConfig_19
        '
        Me.EditConfig_19.CName = "第1点X"
        Me.EditConfig_19.CNTScale = CType(1, Long)
        Me.EditConfig_19.CNumIncrement = 1.0R
        Me.EditConfig_19.CNumMax = 65535.0R
        Me.EditConfig_19.CNumMin = 0.0R
        Me.EditConfig_19.CNumPoint = 0.0R
        Me.EditConfig_19.CRange = "(0-65535)"
        Me.EditConfig_19.CTrackMax = 65535.0R
        Me.EditConfig_19.CTrackMin = 0.0R
        Me.EditConfig_19.CUnit = ""
        Me.EditConfig_19.CValue = CType(0, Long)
        Me.EditConfig_19.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_19.Location = New System.Drawing.Point(10, 583)
        Me.EditConfig_19.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_19.TabIndex = 19
        '
        'EditConfig_20
        '
        Me.EditConfig_20.CName = "第2点X"
        Me.EditConfig_20.CNTScale = CType(1, Long)
        Me.EditConfig_20.CNumIncrement = 1.0R
        Me.EditConfig_20.CNumMax = 65535.0R
        Me.EditConfig_20.CNumMin = 0.0R
        Me.EditConfig_20.CNumPoint = 0.0R
        Me.EditConfig_20.CRange = "(0-65535)"
        Me.EditConfig_20.CTrackMax = 65535.0R
        Me.EditConfig_20.CTrackMin = 0.0R
        Me.EditConfig_20.CUnit = ""
        Me.EditConfig_20.CValue = CType(0, Long)
        Me.EditConfig_20.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_20.Location = New System.Drawing.Point(10, 614)
        Me.EditConfig_20.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_20.TabIndex = 20
        '
        'EditConfig_21
        '
        Me.EditConfig_21.CName = "第3点X"
        Me.EditConfig_21.CNTScale = CType(1, Long)
        Me.EditConfig_21.CNumIncrement = 1.0R
        Me.EditConfig_21.CNumMax = 65535.0R
        Me.EditConfig_21.CNumMin = 0.0R
        Me.EditConfig_21.CNumPoint = 0.0R
        Me.EditConfig_21.CRange = "(0-65535)"
        Me.EditConfig_21.CTrackMax = 65535.0R
        Me.EditConfig_21.CTrackMin = 0.0R
        Me.EditConfig_21.CUnit = ""
        Me.EditConfig_21.CValue = CType(0, Long)
        Me.EditConfig_21.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_21.Location = New System.Drawing.Point(10, 645)
        Me.EditConfig_21.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_21.TabIndex = 21
        '
        'EditConfig_22
        '
        Me.EditConfig_22.CName = "第4点X"
        Me.EditConfig_22.CNTScale = CType(1, Long)
        Me.EditConfig_22.CNumIncrement = 1.0R
        Me.EditConfig_22.CNumMax = 65535.0R
        Me.EditConfig_22.CNumMin = 0.0R
        Me.EditConfig_22.CNumPoint = 0.0R
        Me.EditConfig_22.CRange = "(0-65535)"
        Me.EditConfig_22.CTrackMax = 65535.0R
        Me.EditConfig_22.CTrackMin = 0.0R
        Me.EditConfig_22.CUnit = ""
        Me.EditConfig_22.CValue = CType(0, Long)
        Me.EditConfig_22.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_22.Location = New System.Drawing.Point(10, 676)
        Me.EditConfig_22.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_22.Name = "EditConfig_22"
        Me.EditConfig_22.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_22.TabIndex = 22
        '
        'EditConfig_23
        '
        Me.EditConfig_23.CName = "第5点X"
        Me.EditConfig_23.CNTScale = CType(1, Long)
        Me.EditConfig_23.CNumIncrement = 1.0R
        Me.EditConfig_23.CNumMax = 65535.0R
        Me.EditConfig_23.CNumMin = 0.0R
        Me.EditConfig_23.CNumPoint = 0.0R
        Me.EditConfig_23.CRange = "(0-65535)"
        Me.EditConfig_23.CTrackMax = 65535.0R
        Me.EditConfig_23.CTrackMin = 0.0R
        Me.EditConfig_23.CUnit = ""
        Me.EditConfig_23.CValue = CType(0, Long)
        Me.EditConfig_23.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_23.Location = New System.Drawing.Point(10, 707)
        Me.EditConfig_23.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_23.Name = "EditConfig_23"
        Me.EditConfig_23.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_23.TabIndex = 23
        '
        'EditConfig_24
        '
        Me.EditConfig_24.CName = "第6点X"
        Me.EditConfig_24.CNTScale = CType(1, Long)
        Me.EditConfig_24.CNumIncrement = 1.0R
        Me.EditConfig_24.CNumMax = 65535.0R
        Me.EditConfig_24.CNumMin = 0.0R
        Me.EditConfig_24.CNumPoint = 0.0R
        Me.EditConfig_24.CRange = "(0-65535)"
        Me.EditConfig_24.CTrackMax = 65535.0R
        Me.EditConfig_24.CTrackMin = 0.0R
        Me.EditConfig_24.CUnit = ""
        Me.EditConfig_24.CValue = CType(0, Long)
        Me.EditConfig_24.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_24.Location = New System.Drawing.Point(10, 738)
        Me.EditConfig_24.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_24.Name = "EditConfig_24"
        Me.EditConfig_24.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_24.TabIndex = 24
        '
        'EditConfig_25
        '
        Me.EditConfig_25.CName = "第7点X"
        Me.EditConfig_25.CNTScale = CType(1, Long)
        Me.EditConfig_25.CNumIncrement = 1.0R
        Me.EditConfig_25.CNumMax = 65535.0R
        Me.EditConfig_25.CNumMin = 0.0R
        Me.EditConfig_25.CNumPoint = 0.0R
        Me.EditConfig_25.CRange = "(0-65535)"
        Me.EditConfig_25.CTrackMax = 65535.0R
        Me.EditConfig_25.CTrackMin = 0.0R
        Me.EditConfig_25.CUnit = ""
        Me.EditConfig_25.CValue = CType(0, Long)
        Me.EditConfig_25.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_25.Location = New System.Drawing.Point(10, 769)
        Me.EditConfig_25.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_25.Name = "EditConfig_25"
        Me.EditConfig_25.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_25.TabIndex = 25
        '
        'EditConfig_26
        '
        Me.EditConfig_26.CName = "第8点X"
        Me.EditConfig_26.CNTScale = CType(1, Long)
        Me.EditConfig_26.CNumIncrement = 1.0R
        Me.EditConfig_26.CNumMax = 65535.0R
        Me.EditConfig_26.CNumMin = 0.0R
        Me.EditConfig_26.CNumPoint = 0.0R
        Me.EditConfig_26.CRange = "(0-65535)"
        Me.EditConfig_26.CTrackMax = 65535.0R
        Me.EditConfig_26.CTrackMin = 0.0R
        Me.EditConfig_26.CUnit = ""
        Me.EditConfig_26.CValue = CType(0, Long)
        Me.EditConfig_26.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_26.Location = New System.Drawing.Point(10, 800)
        Me.EditConfig_26.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_26.Name = "EditConfig_26"
        Me.EditConfig_26.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_26.TabIndex = 26
        '
        'EditConfig_27
        '
        Me.EditConfig_27.CName = "第1点Y"
        Me.EditConfig_27.CNTScale = CType(1, Long)
        Me.EditConfig_27.CNumIncrement = 1.0R
        Me.EditConfig_27.CNumMax = 32767.0R
        Me.EditConfig_27.CNumMin = -32768.0R
        Me.EditConfig_27.CNumPoint = 0.0R
        Me.EditConfig_27.CRange = "(-32768-32767)"
        Me.EditConfig_27.CTrackMax = 32767.0R
        Me.EditConfig_27.CTrackMin = -32768.0R
        Me.EditConfig_27.CUnit = ""
        Me.EditConfig_27.CValue = CType(0, Long)
        Me.EditConfig_27.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_27.Location = New System.Drawing.Point(10, 831)
        Me.EditConfig_27.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_27.Name = "EditConfig_27"
        Me.EditConfig_27.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_27.TabIndex = 27
        '
        'EditConfig_28
        '
        Me.EditConfig_28.CName = "第2点Y"
        Me.EditConfig_28.CNTScale = CType(1, Long)
        Me.EditConfig_28.CNumIncrement = 1.0R
        Me.EditConfig_28.CNumMax = 32767.0R
        Me.EditConfig_28.CNumMin = -32768.0R
        Me.EditConfig_28.CNumPoint = 0.0R
        Me.EditConfig_28.CRange = "(-32768-32767)"
        Me.EditConfig_28.CTrackMax = 32767.0R
        Me.EditConfig_28.CTrackMin = -32768.0R
        Me.EditConfig_28.CUnit = ""
        Me.EditConfig_28.CValue = CType(0, Long)
        Me.EditConfig_28.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_28.Location = New System.Drawing.Point(10, 862)
        Me.EditConfig_28.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_28.Name = "EditConfig_28"
        Me.EditConfig_28.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_28.TabIndex = 28
        '
        'EditConfig_29
        '
        Me.EditConfig_29.CName = "第3点Y"
        Me.EditConfig_29.CNTScale = CType(1, Long)
        Me.EditConfig_29.CNumIncrement = 1.0R
        Me.EditConfig_29.CNumMax = 32767.0R
        Me.EditConfig_29.CNumMin = -32768.0R
        Me.EditConfig_29.CNumPoint = 0.0R
        Me.EditConfig_29.CRange = "(-32768-32767)"
        Me.EditConfig_29.CTrackMax = 32767.0R
        Me.EditConfig_29.CTrackMin = -32768.0R
        Me.EditConfig_29.CUnit = ""
        Me.EditConfig_29.CValue = CType(0, Long)
        Me.EditConfig_29.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_29.Location = New System.Drawing.Point(10, 893)
        Me.EditConfig_29.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_29.Name = "EditConfig_29"
        Me.EditConfig_29.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_29.TabIndex = 29
        '
        'EditConfig_30
        '
        Me.EditConfig_30.CName = "第4点Y"
        Me.EditConfig_30.CNTScale = CType(1, Long)
        Me.EditConfig_30.CNumIncrement = 1.0R
        Me.EditConfig_30.CNumMax = 32767.0R
        Me.EditConfig_30.CNumMin = -32768.0R
        Me.EditConfig_30.CNumPoint = 0.0R
        Me.EditConfig_30.CRange = "(-32768-32767)"
        Me.EditConfig_30.CTrackMax = 32767.0R
        Me.EditConfig_30.CTrackMin = -32768.0R
        Me.EditConfig_30.CUnit = ""
        Me.EditConfig_30.CValue = CType(0, Long)
        Me.EditConfig_30.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_30.Location = New System.Drawing.Point(10, 924)
        Me.EditConfig_30.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_30.Name = "EditConfig_30"
        Me.EditConfig_30.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_30.TabIndex = 30
        '
        'EditConfig_31
        '
        Me.EditConfig_31.CName = "第5点Y"
        Me.EditConfig_31.CNTScale = CType(1, Long)
        Me.EditConfig_31.CNumIncrement = 1.0R
        Me.EditConfig_31.CNumMax = 32767.0R
        Me.EditConfig_31.CNumMin = -32768.0R
        Me.EditConfig_31.CNumPoint = 0.0R
        Me.EditConfig_31.CRange = "(-32768-32767)"
        Me.EditConfig_31.CTrackMax = 32767.0R
        Me.EditConfig_31.CTrackMin = -32768.0R
        Me.EditConfig_31.CUnit = ""
        Me.EditConfig_31.CValue = CType(0, Long)
        Me.EditConfig_31.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_31.Location = New System.Drawing.Point(10, 955)
        Me.EditConfig_31.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_31.Name = "EditConfig_31"
        Me.EditConfig_31.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_31.TabIndex = 31
        '
        'EditConfig_32
        '
        Me.EditConfig_32.CName = "第6点Y"
        Me.EditConfig_32.CNTScale = CType(1, Long)
        Me.EditConfig_32.CNumIncrement = 1.0R
        Me.EditConfig_32.CNumMax = 32767.0R
        Me.EditConfig_32.CNumMin = -32768.0R
        Me.EditConfig_32.CNumPoint = 0.0R
        Me.EditConfig_32.CRange = "(-32768-32767)"
        Me.EditConfig_32.CTrackMax = 32767.0R
        Me.EditConfig_32.CTrackMin = -32768.0R
        Me.EditConfig_32.CUnit = ""
        Me.EditConfig_32.CValue = CType(0, Long)
        Me.EditConfig_32.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_32.Location = New System.Drawing.Point(10, 986)
        Me.EditConfig_32.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_32.Name = "EditConfig_32"
        Me.EditConfig_32.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_32.TabIndex = 32
        '
        'EditConfig_33
        '
        Me.EditConfig_33.CName = "第7点Y"
        Me.EditConfig_33.CNTScale = CType(1, Long)
        Me.EditConfig_33.CNumIncrement = 1.0R
        Me.EditConfig_33.CNumMax = 32767.0R
        Me.EditConfig_33.CNumMin = -32768.0R
        Me.EditConfig_33.CNumPoint = 0.0R
        Me.EditConfig_33.CRange = "(-32768-32767)"
        Me.EditConfig_33.CTrackMax = 32767.0R
        Me.EditConfig_33.CTrackMin = -32768.0R
        Me.EditConfig_33.CUnit = ""
        Me.EditConfig_33.CValue = CType(0, Long)
        Me.EditConfig_33.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_33.Location = New System.Drawing.Point(10, 1017)
        Me.EditConfig_33.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_33.Name = "EditConfig_33"
        Me.EditConfig_33.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_33.TabIndex = 33
        '
        'EditConfig_34
        '
        Me.EditConfig_34.CName = "第8点Y"
        Me.EditConfig_34.CNTScale = CType(1, Long)
        Me.EditConfig_34.CNumIncrement = 1.0R
        Me.EditConfig_34.CNumMax = 32767.0R
        Me.EditConfig_34.CNumMin = -32768.0R
        Me.EditConfig_34.CNumPoint = 0.0R
        Me.EditConfig_34.CRange = "(-32768-32767)"
        Me.EditConfig_34.CTrackMax = 32767.0R
        Me.EditConfig_34.CTrackMin = -32768.0R
        Me.EditConfig_34.CUnit = ""
        Me.EditConfig_34.CValue = CType(0, Long)
        Me.EditConfig_34.CViewStyle = NorleNix.EditConfig_.CVType.E_NumInput
        Me.EditConfig_34.Location = New System.Drawing.Point(10, 1048)
        Me.EditConfig_34.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_34.Name = "EditConfig_34"
        Me.EditConfig_34.Size = New System.Drawing.Size(665, 29)
        Me.EditConfig_34.TabIndex = 34
        '
        'TextBox1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(14, 1083)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 20)
        Me.Label1.Text = "传感器名称"
        Me.TextBox1.MaxLength = 20
        Me.TextBox1.Location = New System.Drawing.Point(220, 1079)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 22)
        Me.TextBox1.TabIndex = 35
        '
        'Frm_Sensor_2ECUOilPress
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(760, 1149)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Sensor_2ECUOilPress"
        Me.Text = "机油压力传感器"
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
    Friend WithEvents EditConfig_34 As NorleNix.EditConfig_
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
