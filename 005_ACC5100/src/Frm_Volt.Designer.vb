<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Volt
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
        Me.EditConfig_1 = New NorleNix.EditConfig_()
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumMax = 1
        Me.EditConfig_1.CRange = "(0-1)"
        Me.EditConfig_2 = New NorleNix.EditConfig_()
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNTScale = 10
        Me.EditConfig_2.CNumIncrement = 0.1
        Me.EditConfig_2.CNumMax = 360
        Me.EditConfig_2.CNumPoint = 1
        Me.EditConfig_2.CTrackMax = 3600
        Me.EditConfig_2.CUnit = "V"
        Me.EditConfig_2.CRange = "(0-360.0)V"
        Me.EditConfig_3 = New NorleNix.EditConfig_()
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNTScale = 10
        Me.EditConfig_3.CNumIncrement = 0.1
        Me.EditConfig_3.CNumMax = 360
        Me.EditConfig_3.CNumPoint = 1
        Me.EditConfig_3.CTrackMax = 3600
        Me.EditConfig_3.CUnit = "V"
        Me.EditConfig_3.CRange = "(0-360.0)V"
        Me.EditConfig_4 = New NorleNix.EditConfig_()
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumMax = 3600
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CRange = "(0-3600)"
        Me.EditConfig_5 = New NorleNix.EditConfig_()
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNTScale = 10
        Me.EditConfig_5.CNumIncrement = 0.1
        Me.EditConfig_5.CNumMax = 360
        Me.EditConfig_5.CNumPoint = 1
        Me.EditConfig_5.CTrackMax = 3600
        Me.EditConfig_5.CUnit = "V"
        Me.EditConfig_5.CRange = "(0-360.0)V"
        Me.EditConfig_6 = New NorleNix.EditConfig_()
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumMax = 1
        Me.EditConfig_6.CRange = "(0-1)"
        Me.EditConfig_7 = New NorleNix.EditConfig_()
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNTScale = 10
        Me.EditConfig_7.CNumIncrement = 0.1
        Me.EditConfig_7.CNumMax = 360
        Me.EditConfig_7.CNumPoint = 1
        Me.EditConfig_7.CTrackMax = 3600
        Me.EditConfig_7.CUnit = "V"
        Me.EditConfig_7.CRange = "(0-360.0)V"
        Me.EditConfig_8 = New NorleNix.EditConfig_()
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_8.CNumMin = 0
        Me.EditConfig_8.CNTScale = 10
        Me.EditConfig_8.CNumIncrement = 0.1
        Me.EditConfig_8.CNumMax = 360
        Me.EditConfig_8.CNumPoint = 1
        Me.EditConfig_8.CTrackMax = 3600
        Me.EditConfig_8.CUnit = "V"
        Me.EditConfig_8.CRange = "(0-360.0)V"
        Me.EditConfig_9 = New NorleNix.EditConfig_()
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumMax = 3600
        Me.EditConfig_9.CUnit = "s"
        Me.EditConfig_9.CRange = "(0-3600)"
        Me.EditConfig_10 = New NorleNix.EditConfig_()
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_10.CNumMin = 0
        Me.EditConfig_10.CNumMax = 1
        Me.EditConfig_10.CRange = "(0-1)"
        Me.EditConfig_11 = New NorleNix.EditConfig_()
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_11.CNumMin = 0
        Me.EditConfig_11.CNTScale = 10
        Me.EditConfig_11.CNumIncrement = 0.1
        Me.EditConfig_11.CNumMax = 360
        Me.EditConfig_11.CNumPoint = 1
        Me.EditConfig_11.CTrackMax = 3600
        Me.EditConfig_11.CUnit = "V"
        Me.EditConfig_11.CRange = "(0-360.0)V"
        Me.EditConfig_12 = New NorleNix.EditConfig_()
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNTScale = 10
        Me.EditConfig_12.CNumIncrement = 0.1
        Me.EditConfig_12.CNumMax = 360
        Me.EditConfig_12.CNumPoint = 1
        Me.EditConfig_12.CTrackMax = 3600
        Me.EditConfig_12.CUnit = "V"
        Me.EditConfig_12.CRange = "(0-360.0)V"
        Me.EditConfig_13 = New NorleNix.EditConfig_()
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumMax = 3600
        Me.EditConfig_13.CUnit = "s"
        Me.EditConfig_13.CRange = "(0-3600)"
        Me.EditConfig_14 = New NorleNix.EditConfig_()
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumMax = 1
        Me.EditConfig_14.CRange = "(0-1)"
        Me.EditConfig_15 = New NorleNix.EditConfig_()
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNTScale = 10
        Me.EditConfig_15.CNumIncrement = 0.1
        Me.EditConfig_15.CNumMax = 360
        Me.EditConfig_15.CNumPoint = 1
        Me.EditConfig_15.CTrackMax = 3600
        Me.EditConfig_15.CUnit = "V"
        Me.EditConfig_15.CRange = "(0-360.0)V"
        Me.EditConfig_16 = New NorleNix.EditConfig_()
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNTScale = 10
        Me.EditConfig_16.CNumIncrement = 0.1
        Me.EditConfig_16.CNumMax = 360
        Me.EditConfig_16.CNumPoint = 1
        Me.EditConfig_16.CTrackMax = 3600
        Me.EditConfig_16.CUnit = "V"
        Me.EditConfig_16.CRange = "(0-360.0)V"
        Me.EditConfig_17 = New NorleNix.EditConfig_()
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumMax = 3600
        Me.EditConfig_17.CUnit = "s"
        Me.EditConfig_17.CRange = "(0-3600)"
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
        '
        'Frm_Volt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Frm_Volt"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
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
End Class
