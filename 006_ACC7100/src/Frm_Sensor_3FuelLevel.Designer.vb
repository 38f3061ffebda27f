<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Sensor_3FuelLevel
    Inherits Frm_Sensor_2ECUOilPress

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.EditConfig_32 = New NorleNix.EditConfig_()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_32)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(420, 24)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)

        Me.EditConfig_32.CNTScale = CType(1, Long)
        Me.EditConfig_32.CNumIncrement = 1
        Me.EditConfig_32.CNumMax = 60000
        Me.EditConfig_32.CNumMin = 0
        Me.EditConfig_32.CNumPoint = 0
        Me.EditConfig_32.CRange = "(0-60000)"
        Me.EditConfig_32.CTrackMax = 60000
        Me.EditConfig_32.CTrackMin = 0
        Me.EditConfig_32.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_32.Name = "EditConfig_32"
        Me.EditConfig_32.Size = New System.Drawing.Size(660, 29)

        Me.Name = "Frm_Sensor_3FuelLevel"
        Me.Text = "Frm_Sensor_3FuelLevel"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_32 As NorleNix.EditConfig_
End Class
