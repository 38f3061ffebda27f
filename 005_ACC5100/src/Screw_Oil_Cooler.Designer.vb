<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Screw_Oil_Cooler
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
        Me.EditConfig_2.CNumMax = 300
        Me.EditConfig_2.CUnit = "°C"
        Me.EditConfig_2.CRange = "(0-300)"
        Me.EditConfig_3 = New NorleNix.EditConfig_()
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumMax = 300
        Me.EditConfig_3.CUnit = "°C"
        Me.EditConfig_3.CRange = "(0-300)"
        Me.EditConfig_4 = New NorleNix.EditConfig_()
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumMax = 300
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CRange = "(0-300)"
        Me.EditConfig_5 = New NorleNix.EditConfig_()
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumMax = 1
        Me.EditConfig_5.CRange = "(0-1)"
        Me.EditConfig_6 = New NorleNix.EditConfig_()
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumMax = 300
        Me.EditConfig_6.CUnit = "°C"
        Me.EditConfig_6.CRange = "(0-300)"
        Me.EditConfig_7 = New NorleNix.EditConfig_()
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumMax = 300
        Me.EditConfig_7.CUnit = "°C"
        Me.EditConfig_7.CRange = "(0-300)"
        Me.EditConfig_8 = New NorleNix.EditConfig_()
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_8.CNumMin = 0
        Me.EditConfig_8.CNumMax = 300
        Me.EditConfig_8.CUnit = "s"
        Me.EditConfig_8.CRange = "(0-300)"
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
        '
        'Screw_Oil_Cooler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Screw_Oil_Cooler"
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
End Class
