<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RisePressCurve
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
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
        Me.EditConfig_35 = New NorleNix.EditConfig_()
        Me.EditConfig_36 = New NorleNix.EditConfig_()
        Me.EditConfig_37 = New NorleNix.EditConfig_()
        Me.EditConfig_38 = New NorleNix.EditConfig_()
        Me.EditConfig_39 = New NorleNix.EditConfig_()
        Me.EditConfig_40 = New NorleNix.EditConfig_()
        Me.EditConfig_41 = New NorleNix.EditConfig_()
        Me.EditConfig_42 = New NorleNix.EditConfig_()
        Me.EditConfig_43 = New NorleNix.EditConfig_()
        Me.EditConfig_44 = New NorleNix.EditConfig_()
        Me.EditConfig_45 = New NorleNix.EditConfig_()
        Me.EditConfig_46 = New NorleNix.EditConfig_()
        Me.EditConfig_47 = New NorleNix.EditConfig_()
        Me.EditConfig_48 = New NorleNix.EditConfig_()
        Me.EditConfig_49 = New NorleNix.EditConfig_()
        Me.EditConfig_50 = New NorleNix.EditConfig_()
        Me.EditConfig_51 = New NorleNix.EditConfig_()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(700, 60)
        Me.GroupBox1.TabStop = False
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.WrapContents = False
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(10, 22)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(670, 30)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_1)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_2)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_3)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_34)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_35)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_36)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_37)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_38)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_39)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_40)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_41)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_42)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_43)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_44)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_45)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_46)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_47)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_48)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_49)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_50)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_51)
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 65535
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CRange = "(0-65535)"
        Me.EditConfig_1.CTrackMax = 65535
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 65535
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CRange = "(0-65535)"
        Me.EditConfig_2.CTrackMax = 65535
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 65535
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CRange = "(0-65535)"
        Me.EditConfig_3.CTrackMax = 65535
        Me.EditConfig_3.CTrackMin = 0
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 65535
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CRange = "(0-65535)"
        Me.EditConfig_4.CTrackMax = 65535
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = 65535
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CRange = "(0-65535)"
        Me.EditConfig_5.CTrackMax = 65535
        Me.EditConfig_5.CTrackMin = 0
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1
        Me.EditConfig_6.CNumMax = 65535
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 0
        Me.EditConfig_6.CRange = "(0-65535)"
        Me.EditConfig_6.CTrackMax = 65535
        Me.EditConfig_6.CTrackMin = 0
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 65535
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CRange = "(0-65535)"
        Me.EditConfig_7.CTrackMax = 65535
        Me.EditConfig_7.CTrackMin = 0
        Me.EditConfig_7.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 65535
        Me.EditConfig_8.CNumMin = 0
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CRange = "(0-65535)"
        Me.EditConfig_8.CTrackMax = 65535
        Me.EditConfig_8.CTrackMin = 0
        Me.EditConfig_8.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 65535
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CRange = "(0-65535)"
        Me.EditConfig_9.CTrackMax = 65535
        Me.EditConfig_9.CTrackMin = 0
        Me.EditConfig_9.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 65535
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CRange = "(0-65535)"
        Me.EditConfig_10.CTrackMax = 65535
        Me.EditConfig_10.CTrackMin = 0
        Me.EditConfig_10.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_11.CNTScale = CType(1, Long)
        Me.EditConfig_11.CNumIncrement = 1
        Me.EditConfig_11.CNumMax = 65535
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNumPoint = 0
        Me.EditConfig_11.CRange = "(0-65535)"
        Me.EditConfig_11.CTrackMax = 65535
        Me.EditConfig_11.CTrackMin = 0
        Me.EditConfig_11.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_12.CNTScale = CType(1, Long)
        Me.EditConfig_12.CNumIncrement = 1
        Me.EditConfig_12.CNumMax = 65535
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumPoint = 0
        Me.EditConfig_12.CRange = "(0-65535)"
        Me.EditConfig_12.CTrackMax = 65535
        Me.EditConfig_12.CTrackMin = 0
        Me.EditConfig_12.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_13.CNTScale = CType(1, Long)
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 65535
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CRange = "(0-65535)"
        Me.EditConfig_13.CTrackMax = 65535
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_14.CNTScale = CType(1, Long)
        Me.EditConfig_14.CNumIncrement = 1
        Me.EditConfig_14.CNumMax = 65535
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0
        Me.EditConfig_14.CRange = "(0-65535)"
        Me.EditConfig_14.CTrackMax = 65535
        Me.EditConfig_14.CTrackMin = 0
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_15.CNTScale = CType(1, Long)
        Me.EditConfig_15.CNumIncrement = 1
        Me.EditConfig_15.CNumMax = 65535
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 0
        Me.EditConfig_15.CRange = "(0-65535)"
        Me.EditConfig_15.CTrackMax = 65535
        Me.EditConfig_15.CTrackMin = 0
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 65535
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 0
        Me.EditConfig_16.CRange = "(0-65535)"
        Me.EditConfig_16.CTrackMax = 65535
        Me.EditConfig_16.CTrackMin = 0
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = 65535
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = 0
        Me.EditConfig_17.CRange = "(0-65535)"
        Me.EditConfig_17.CTrackMax = 65535
        Me.EditConfig_17.CTrackMin = 0
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_18.CNTScale = CType(1, Long)
        Me.EditConfig_18.CNumIncrement = 1
        Me.EditConfig_18.CNumMax = 65535
        Me.EditConfig_18.CNumMin = 0
        Me.EditConfig_18.CNumPoint = 0
        Me.EditConfig_18.CRange = "(0-65535)"
        Me.EditConfig_18.CTrackMax = 65535
        Me.EditConfig_18.CTrackMin = 0
        Me.EditConfig_18.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_19.CNTScale = CType(1, Long)
        Me.EditConfig_19.CNumIncrement = 1
        Me.EditConfig_19.CNumMax = 65535
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumPoint = 0
        Me.EditConfig_19.CRange = "(0-65535)"
        Me.EditConfig_19.CTrackMax = 65535
        Me.EditConfig_19.CTrackMin = 0
        Me.EditConfig_19.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_20.CNTScale = CType(1, Long)
        Me.EditConfig_20.CNumIncrement = 1
        Me.EditConfig_20.CNumMax = 65535
        Me.EditConfig_20.CNumMin = 0
        Me.EditConfig_20.CNumPoint = 0
        Me.EditConfig_20.CRange = "(0-65535)"
        Me.EditConfig_20.CTrackMax = 65535
        Me.EditConfig_20.CTrackMin = 0
        Me.EditConfig_20.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_21.CNTScale = CType(1, Long)
        Me.EditConfig_21.CNumIncrement = 1
        Me.EditConfig_21.CNumMax = 65535
        Me.EditConfig_21.CNumMin = 0
        Me.EditConfig_21.CNumPoint = 0
        Me.EditConfig_21.CRange = "(0-65535)"
        Me.EditConfig_21.CTrackMax = 65535
        Me.EditConfig_21.CTrackMin = 0
        Me.EditConfig_21.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_22.CNTScale = CType(1, Long)
        Me.EditConfig_22.CNumIncrement = 1
        Me.EditConfig_22.CNumMax = 65535
        Me.EditConfig_22.CNumMin = 0
        Me.EditConfig_22.CNumPoint = 0
        Me.EditConfig_22.CRange = "(0-65535)"
        Me.EditConfig_22.CTrackMax = 65535
        Me.EditConfig_22.CTrackMin = 0
        Me.EditConfig_22.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_22.Name = "EditConfig_22"
        Me.EditConfig_22.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_23.CNTScale = CType(1, Long)
        Me.EditConfig_23.CNumIncrement = 1
        Me.EditConfig_23.CNumMax = 65535
        Me.EditConfig_23.CNumMin = 0
        Me.EditConfig_23.CNumPoint = 0
        Me.EditConfig_23.CRange = "(0-65535)"
        Me.EditConfig_23.CTrackMax = 65535
        Me.EditConfig_23.CTrackMin = 0
        Me.EditConfig_23.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_23.Name = "EditConfig_23"
        Me.EditConfig_23.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_24.CNTScale = CType(1, Long)
        Me.EditConfig_24.CNumIncrement = 1
        Me.EditConfig_24.CNumMax = 65535
        Me.EditConfig_24.CNumMin = 0
        Me.EditConfig_24.CNumPoint = 0
        Me.EditConfig_24.CRange = "(0-65535)"
        Me.EditConfig_24.CTrackMax = 65535
        Me.EditConfig_24.CTrackMin = 0
        Me.EditConfig_24.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_24.Name = "EditConfig_24"
        Me.EditConfig_24.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_25.CNTScale = CType(1, Long)
        Me.EditConfig_25.CNumIncrement = 1
        Me.EditConfig_25.CNumMax = 65535
        Me.EditConfig_25.CNumMin = 0
        Me.EditConfig_25.CNumPoint = 0
        Me.EditConfig_25.CRange = "(0-65535)"
        Me.EditConfig_25.CTrackMax = 65535
        Me.EditConfig_25.CTrackMin = 0
        Me.EditConfig_25.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_25.Name = "EditConfig_25"
        Me.EditConfig_25.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_26.CNTScale = CType(1, Long)
        Me.EditConfig_26.CNumIncrement = 1
        Me.EditConfig_26.CNumMax = 65535
        Me.EditConfig_26.CNumMin = 0
        Me.EditConfig_26.CNumPoint = 0
        Me.EditConfig_26.CRange = "(0-65535)"
        Me.EditConfig_26.CTrackMax = 65535
        Me.EditConfig_26.CTrackMin = 0
        Me.EditConfig_26.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_26.Name = "EditConfig_26"
        Me.EditConfig_26.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_27.CNTScale = CType(1, Long)
        Me.EditConfig_27.CNumIncrement = 1
        Me.EditConfig_27.CNumMax = 65535
        Me.EditConfig_27.CNumMin = 0
        Me.EditConfig_27.CNumPoint = 0
        Me.EditConfig_27.CRange = "(0-65535)"
        Me.EditConfig_27.CTrackMax = 65535
        Me.EditConfig_27.CTrackMin = 0
        Me.EditConfig_27.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_27.Name = "EditConfig_27"
        Me.EditConfig_27.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_28.CNTScale = CType(1, Long)
        Me.EditConfig_28.CNumIncrement = 1
        Me.EditConfig_28.CNumMax = 65535
        Me.EditConfig_28.CNumMin = 0
        Me.EditConfig_28.CNumPoint = 0
        Me.EditConfig_28.CRange = "(0-65535)"
        Me.EditConfig_28.CTrackMax = 65535
        Me.EditConfig_28.CTrackMin = 0
        Me.EditConfig_28.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_28.Name = "EditConfig_28"
        Me.EditConfig_28.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_29.CNTScale = CType(1, Long)
        Me.EditConfig_29.CNumIncrement = 1
        Me.EditConfig_29.CNumMax = 65535
        Me.EditConfig_29.CNumMin = 0
        Me.EditConfig_29.CNumPoint = 0
        Me.EditConfig_29.CRange = "(0-65535)"
        Me.EditConfig_29.CTrackMax = 65535
        Me.EditConfig_29.CTrackMin = 0
        Me.EditConfig_29.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_29.Name = "EditConfig_29"
        Me.EditConfig_29.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_30.CNTScale = CType(1, Long)
        Me.EditConfig_30.CNumIncrement = 1
        Me.EditConfig_30.CNumMax = 65535
        Me.EditConfig_30.CNumMin = 0
        Me.EditConfig_30.CNumPoint = 0
        Me.EditConfig_30.CRange = "(0-65535)"
        Me.EditConfig_30.CTrackMax = 65535
        Me.EditConfig_30.CTrackMin = 0
        Me.EditConfig_30.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_30.Name = "EditConfig_30"
        Me.EditConfig_30.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_31.CNTScale = CType(1, Long)
        Me.EditConfig_31.CNumIncrement = 1
        Me.EditConfig_31.CNumMax = 65535
        Me.EditConfig_31.CNumMin = 0
        Me.EditConfig_31.CNumPoint = 0
        Me.EditConfig_31.CRange = "(0-65535)"
        Me.EditConfig_31.CTrackMax = 65535
        Me.EditConfig_31.CTrackMin = 0
        Me.EditConfig_31.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_31.Name = "EditConfig_31"
        Me.EditConfig_31.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_32.CNTScale = CType(1, Long)
        Me.EditConfig_32.CNumIncrement = 1
        Me.EditConfig_32.CNumMax = 65535
        Me.EditConfig_32.CNumMin = 0
        Me.EditConfig_32.CNumPoint = 0
        Me.EditConfig_32.CRange = "(0-65535)"
        Me.EditConfig_32.CTrackMax = 65535
        Me.EditConfig_32.CTrackMin = 0
        Me.EditConfig_32.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_32.Name = "EditConfig_32"
        Me.EditConfig_32.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_33.CNTScale = CType(1, Long)
        Me.EditConfig_33.CNumIncrement = 1
        Me.EditConfig_33.CNumMax = 65535
        Me.EditConfig_33.CNumMin = 0
        Me.EditConfig_33.CNumPoint = 0
        Me.EditConfig_33.CRange = "(0-65535)"
        Me.EditConfig_33.CTrackMax = 65535
        Me.EditConfig_33.CTrackMin = 0
        Me.EditConfig_33.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_33.Name = "EditConfig_33"
        Me.EditConfig_33.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_34.CNTScale = CType(1, Long)
        Me.EditConfig_34.CNumIncrement = 1
        Me.EditConfig_34.CNumMax = 65535
        Me.EditConfig_34.CNumMin = 0
        Me.EditConfig_34.CNumPoint = 0
        Me.EditConfig_34.CRange = "(0-65535)"
        Me.EditConfig_34.CTrackMax = 65535
        Me.EditConfig_34.CTrackMin = 0
        Me.EditConfig_34.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_34.Name = "EditConfig_34"
        Me.EditConfig_34.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_35.CNTScale = CType(1, Long)
        Me.EditConfig_35.CNumIncrement = 1
        Me.EditConfig_35.CNumMax = 65535
        Me.EditConfig_35.CNumMin = 0
        Me.EditConfig_35.CNumPoint = 0
        Me.EditConfig_35.CRange = "(0-65535)"
        Me.EditConfig_35.CTrackMax = 65535
        Me.EditConfig_35.CTrackMin = 0
        Me.EditConfig_35.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_35.Name = "EditConfig_35"
        Me.EditConfig_35.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_36.CNTScale = CType(1, Long)
        Me.EditConfig_36.CNumIncrement = 1
        Me.EditConfig_36.CNumMax = 65535
        Me.EditConfig_36.CNumMin = 0
        Me.EditConfig_36.CNumPoint = 0
        Me.EditConfig_36.CRange = "(0-65535)"
        Me.EditConfig_36.CTrackMax = 65535
        Me.EditConfig_36.CTrackMin = 0
        Me.EditConfig_36.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_36.Name = "EditConfig_36"
        Me.EditConfig_36.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_37.CNTScale = CType(1, Long)
        Me.EditConfig_37.CNumIncrement = 1
        Me.EditConfig_37.CNumMax = 65535
        Me.EditConfig_37.CNumMin = 0
        Me.EditConfig_37.CNumPoint = 0
        Me.EditConfig_37.CRange = "(0-65535)"
        Me.EditConfig_37.CTrackMax = 65535
        Me.EditConfig_37.CTrackMin = 0
        Me.EditConfig_37.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_37.Name = "EditConfig_37"
        Me.EditConfig_37.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_38.CNTScale = CType(1, Long)
        Me.EditConfig_38.CNumIncrement = 1
        Me.EditConfig_38.CNumMax = 65535
        Me.EditConfig_38.CNumMin = 0
        Me.EditConfig_38.CNumPoint = 0
        Me.EditConfig_38.CRange = "(0-65535)"
        Me.EditConfig_38.CTrackMax = 65535
        Me.EditConfig_38.CTrackMin = 0
        Me.EditConfig_38.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_38.Name = "EditConfig_38"
        Me.EditConfig_38.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_39.CNTScale = CType(1, Long)
        Me.EditConfig_39.CNumIncrement = 1
        Me.EditConfig_39.CNumMax = 65535
        Me.EditConfig_39.CNumMin = 0
        Me.EditConfig_39.CNumPoint = 0
        Me.EditConfig_39.CRange = "(0-65535)"
        Me.EditConfig_39.CTrackMax = 65535
        Me.EditConfig_39.CTrackMin = 0
        Me.EditConfig_39.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_39.Name = "EditConfig_39"
        Me.EditConfig_39.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_40.CNTScale = CType(1, Long)
        Me.EditConfig_40.CNumIncrement = 1
        Me.EditConfig_40.CNumMax = 65535
        Me.EditConfig_40.CNumMin = 0
        Me.EditConfig_40.CNumPoint = 0
        Me.EditConfig_40.CRange = "(0-65535)"
        Me.EditConfig_40.CTrackMax = 65535
        Me.EditConfig_40.CTrackMin = 0
        Me.EditConfig_40.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_40.Name = "EditConfig_40"
        Me.EditConfig_40.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_41.CNTScale = CType(1, Long)
        Me.EditConfig_41.CNumIncrement = 1
        Me.EditConfig_41.CNumMax = 65535
        Me.EditConfig_41.CNumMin = 0
        Me.EditConfig_41.CNumPoint = 0
        Me.EditConfig_41.CRange = "(0-65535)"
        Me.EditConfig_41.CTrackMax = 65535
        Me.EditConfig_41.CTrackMin = 0
        Me.EditConfig_41.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_41.Name = "EditConfig_41"
        Me.EditConfig_41.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_42.CNTScale = CType(1, Long)
        Me.EditConfig_42.CNumIncrement = 1
        Me.EditConfig_42.CNumMax = 65535
        Me.EditConfig_42.CNumMin = 0
        Me.EditConfig_42.CNumPoint = 0
        Me.EditConfig_42.CRange = "(0-65535)"
        Me.EditConfig_42.CTrackMax = 65535
        Me.EditConfig_42.CTrackMin = 0
        Me.EditConfig_42.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_42.Name = "EditConfig_42"
        Me.EditConfig_42.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_43.CNTScale = CType(1, Long)
        Me.EditConfig_43.CNumIncrement = 1
        Me.EditConfig_43.CNumMax = 65535
        Me.EditConfig_43.CNumMin = 0
        Me.EditConfig_43.CNumPoint = 0
        Me.EditConfig_43.CRange = "(0-65535)"
        Me.EditConfig_43.CTrackMax = 65535
        Me.EditConfig_43.CTrackMin = 0
        Me.EditConfig_43.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_43.Name = "EditConfig_43"
        Me.EditConfig_43.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_44.CNTScale = CType(1, Long)
        Me.EditConfig_44.CNumIncrement = 1
        Me.EditConfig_44.CNumMax = 65535
        Me.EditConfig_44.CNumMin = 0
        Me.EditConfig_44.CNumPoint = 0
        Me.EditConfig_44.CRange = "(0-65535)"
        Me.EditConfig_44.CTrackMax = 65535
        Me.EditConfig_44.CTrackMin = 0
        Me.EditConfig_44.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_44.Name = "EditConfig_44"
        Me.EditConfig_44.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_45.CNTScale = CType(1, Long)
        Me.EditConfig_45.CNumIncrement = 1
        Me.EditConfig_45.CNumMax = 65535
        Me.EditConfig_45.CNumMin = 0
        Me.EditConfig_45.CNumPoint = 0
        Me.EditConfig_45.CRange = "(0-65535)"
        Me.EditConfig_45.CTrackMax = 65535
        Me.EditConfig_45.CTrackMin = 0
        Me.EditConfig_45.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_45.Name = "EditConfig_45"
        Me.EditConfig_45.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_46.CNTScale = CType(1, Long)
        Me.EditConfig_46.CNumIncrement = 1
        Me.EditConfig_46.CNumMax = 65535
        Me.EditConfig_46.CNumMin = 0
        Me.EditConfig_46.CNumPoint = 0
        Me.EditConfig_46.CRange = "(0-65535)"
        Me.EditConfig_46.CTrackMax = 65535
        Me.EditConfig_46.CTrackMin = 0
        Me.EditConfig_46.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_46.Name = "EditConfig_46"
        Me.EditConfig_46.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_47.CNTScale = CType(1, Long)
        Me.EditConfig_47.CNumIncrement = 1
        Me.EditConfig_47.CNumMax = 65535
        Me.EditConfig_47.CNumMin = 0
        Me.EditConfig_47.CNumPoint = 0
        Me.EditConfig_47.CRange = "(0-65535)"
        Me.EditConfig_47.CTrackMax = 65535
        Me.EditConfig_47.CTrackMin = 0
        Me.EditConfig_47.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_47.Name = "EditConfig_47"
        Me.EditConfig_47.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_48.CNTScale = CType(1, Long)
        Me.EditConfig_48.CNumIncrement = 1
        Me.EditConfig_48.CNumMax = 65535
        Me.EditConfig_48.CNumMin = 0
        Me.EditConfig_48.CNumPoint = 0
        Me.EditConfig_48.CRange = "(0-65535)"
        Me.EditConfig_48.CTrackMax = 65535
        Me.EditConfig_48.CTrackMin = 0
        Me.EditConfig_48.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_48.Name = "EditConfig_48"
        Me.EditConfig_48.Size = New System.Drawing.Size(660, 29)

        Me.EditConfig_49.CNTScale = CType(1, Long)
        Me.EditConfig_49.CNumIncrement = 1
        Me.EditConfig_49.CNumMax = 65535
        Me.EditConfig_49.CNumMin = 0
        Me.EditConfig_49.CNumPoint = 0
        Me.EditConfig_49.CRange = "(0-65535)"
        Me.EditConfig_49.CTrackMax = 65535
        Me.EditConfig_49.CTrackMin = 0
        Me.EditConfig_49.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_49.Name = "EditConfig_49"
        Me.EditConfig_49.Size = New System.Drawing.Size(660, 29)
        Me.EditConfig_49.Visible = False

        Me.EditConfig_50.CNTScale = CType(1, Long)
        Me.EditConfig_50.CNumIncrement = 1
        Me.EditConfig_50.CNumMax = 65535
        Me.EditConfig_50.CNumMin = 0
        Me.EditConfig_50.CNumPoint = 0
        Me.EditConfig_50.CRange = "(0-65535)"
        Me.EditConfig_50.CTrackMax = 65535
        Me.EditConfig_50.CTrackMin = 0
        Me.EditConfig_50.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_50.Name = "EditConfig_50"
        Me.EditConfig_50.Size = New System.Drawing.Size(660, 29)
        Me.EditConfig_50.Visible = False

        Me.EditConfig_51.CNTScale = CType(1, Long)
        Me.EditConfig_51.CNumIncrement = 1
        Me.EditConfig_51.CNumMax = 65535
        Me.EditConfig_51.CNumMin = 0
        Me.EditConfig_51.CNumPoint = 0
        Me.EditConfig_51.CRange = "(0-65535)"
        Me.EditConfig_51.CTrackMax = 65535
        Me.EditConfig_51.CTrackMin = 0
        Me.EditConfig_51.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_51.Name = "EditConfig_51"
        Me.EditConfig_51.Size = New System.Drawing.Size(660, 29)
        Me.EditConfig_51.Visible = False

        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_RisePressCurve"
        Me.Text = "Frm_RisePressCurve"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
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
    Friend WithEvents EditConfig_35 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_36 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_37 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_38 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_39 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_40 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_41 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_42 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_43 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_44 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_45 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_46 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_47 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_48 As NorleNix.EditConfig_
    ''' <summary>Words 49 to 51 of the capacity adjust curve, shown by that page.</summary>
    Friend WithEvents EditConfig_49 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_50 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_51 As NorleNix.EditConfig_
End Class
