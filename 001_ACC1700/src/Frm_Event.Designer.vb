<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Event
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Btn_Read = New System.Windows.Forms.Button()
        Me.Btn_Clear = New System.Windows.Forms.Button()
        Me.LblC_Model = New System.Windows.Forms.Label()
        Me.LblV_Model = New System.Windows.Forms.Label()
        Me.LblC_Version = New System.Windows.Forms.Label()
        Me.LblV_Version = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblC_Model)
        Me.GroupBox2.Controls.Add(Me.LblV_Model)
        Me.GroupBox2.Controls.Add(Me.LblC_Version)
        Me.GroupBox2.Controls.Add(Me.LblV_Version)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(850, 50)
        Me.GroupBox2.Text = "Module Info"
        Me.LblC_Model.AutoSize = True
        Me.LblC_Model.Location = New System.Drawing.Point(14, 22)
        Me.LblC_Model.Name = "LblC_Model"
        Me.LblC_Model.Text = "Model"
        Me.LblV_Model.AutoSize = True
        Me.LblV_Model.Location = New System.Drawing.Point(120, 22)
        Me.LblV_Model.Name = "LblV_Model"
        Me.LblV_Model.Text = "- - -"
        Me.LblC_Version.AutoSize = True
        Me.LblC_Version.Location = New System.Drawing.Point(300, 22)
        Me.LblC_Version.Name = "LblC_Version"
        Me.LblC_Version.Text = "Version"
        Me.LblV_Version.AutoSize = True
        Me.LblV_Version.Location = New System.Drawing.Point(400, 22)
        Me.LblV_Version.Name = "LblV_Version"
        Me.LblV_Version.Text = "- - -"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Controls.Add(Me.Btn_Read)
        Me.GroupBox1.Controls.Add(Me.Btn_Clear)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 70)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(850, 470)
        Me.GroupBox1.Text = "Event Log"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6})
        Me.DataGridView1.Location = New System.Drawing.Point(14, 55)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(820, 400)
        Me.Column1.HeaderText = "No."
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 50
        Me.Column2.HeaderText = "Type"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 150
        Me.Column3.HeaderText = "Event"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 250
        Me.Column4.HeaderText = "Date"
        Me.Column4.Name = "Column4"
        Me.Column5.HeaderText = "Time"
        Me.Column5.Name = "Column5"
        Me.Column6.HeaderText = "Value"
        Me.Column6.Name = "Column6"
        '
        'Btn_Read
        '
        Me.Btn_Read.Location = New System.Drawing.Point(14, 22)
        Me.Btn_Read.Name = "Btn_Read"
        Me.Btn_Read.Size = New System.Drawing.Size(120, 25)
        Me.Btn_Read.Text = "Read Log"
        '
        'Btn_Clear
        '
        Me.Btn_Clear.Location = New System.Drawing.Point(144, 22)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(120, 25)
        Me.Btn_Clear.Text = "Clear Log"
        '
        'Frm_Event
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Event"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Btn_Read As System.Windows.Forms.Button
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    Friend WithEvents LblC_Model As System.Windows.Forms.Label
    Friend WithEvents LblV_Model As System.Windows.Forms.Label
    Friend WithEvents LblC_Version As System.Windows.Forms.Label
    Friend WithEvents LblV_Version As System.Windows.Forms.Label
End Class
