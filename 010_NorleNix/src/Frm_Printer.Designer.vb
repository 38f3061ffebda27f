<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Printer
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox_Printer = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Num_PaperLength = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Num_PaperWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Num_QRTop = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Num_QRLeft = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Num_TextTop = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Num_TextLeft = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Num_LineSpace = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Num_Copies = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Num_QRSize = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox_ECC = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox_Font = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Num_FontSize = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox_Bold = New System.Windows.Forms.CheckBox()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        CType(Me.Num_PaperLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_PaperWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_QRTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_QRLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_TextTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_TextLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_LineSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Copies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_QRSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_FontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'ComboBox_Printer
        '
        Me.ComboBox_Printer.Location = New System.Drawing.Point(140, 12)
        Me.ComboBox_Printer.Name = "ComboBox_Printer"
        Me.ComboBox_Printer.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_Printer.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'Num_PaperLength
        '
        Me.Num_PaperLength.Location = New System.Drawing.Point(140, 40)
        Me.Num_PaperLength.Name = "Num_PaperLength"
        Me.Num_PaperLength.Size = New System.Drawing.Size(100, 21)
        Me.Num_PaperLength.TabIndex = 3
        Me.Num_PaperLength.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num_PaperLength.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        '
        'Num_PaperWidth
        '
        Me.Num_PaperWidth.Location = New System.Drawing.Point(140, 68)
        Me.Num_PaperWidth.Name = "Num_PaperWidth"
        Me.Num_PaperWidth.Size = New System.Drawing.Size(100, 21)
        Me.Num_PaperWidth.TabIndex = 5
        Me.Num_PaperWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num_PaperWidth.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        '
        'Num_QRTop
        '
        Me.Num_QRTop.Location = New System.Drawing.Point(140, 96)
        Me.Num_QRTop.Name = "Num_QRTop"
        Me.Num_QRTop.Size = New System.Drawing.Size(100, 21)
        Me.Num_QRTop.TabIndex = 7
        Me.Num_QRTop.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Num_QRTop.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        '
        'Num_QRLeft
        '
        Me.Num_QRLeft.Location = New System.Drawing.Point(140, 124)
        Me.Num_QRLeft.Name = "Num_QRLeft"
        Me.Num_QRLeft.Size = New System.Drawing.Size(100, 21)
        Me.Num_QRLeft.TabIndex = 9
        Me.Num_QRLeft.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Num_QRLeft.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        '
        'Num_TextTop
        '
        Me.Num_TextTop.Location = New System.Drawing.Point(140, 152)
        Me.Num_TextTop.Name = "Num_TextTop"
        Me.Num_TextTop.Size = New System.Drawing.Size(100, 21)
        Me.Num_TextTop.TabIndex = 11
        Me.Num_TextTop.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Num_TextTop.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 183)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        '
        'Num_TextLeft
        '
        Me.Num_TextLeft.Location = New System.Drawing.Point(140, 180)
        Me.Num_TextLeft.Name = "Num_TextLeft"
        Me.Num_TextLeft.Size = New System.Drawing.Size(100, 21)
        Me.Num_TextLeft.TabIndex = 13
        Me.Num_TextLeft.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Num_TextLeft.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 211)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        '
        'Num_LineSpace
        '
        Me.Num_LineSpace.Location = New System.Drawing.Point(140, 208)
        Me.Num_LineSpace.Name = "Num_LineSpace"
        Me.Num_LineSpace.Size = New System.Drawing.Size(100, 21)
        Me.Num_LineSpace.TabIndex = 15
        Me.Num_LineSpace.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Num_LineSpace.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 239)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 16
        '
        'Num_Copies
        '
        Me.Num_Copies.Location = New System.Drawing.Point(140, 236)
        Me.Num_Copies.Name = "Num_Copies"
        Me.Num_Copies.Size = New System.Drawing.Size(100, 21)
        Me.Num_Copies.TabIndex = 17
        Me.Num_Copies.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num_Copies.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 18
        '
        'Num_QRSize
        '
        Me.Num_QRSize.Location = New System.Drawing.Point(140, 264)
        Me.Num_QRSize.Name = "Num_QRSize"
        Me.Num_QRSize.Size = New System.Drawing.Size(100, 21)
        Me.Num_QRSize.TabIndex = 19
        Me.Num_QRSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num_QRSize.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 295)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 20
        '
        'ComboBox_ECC
        '
        Me.ComboBox_ECC.Location = New System.Drawing.Point(140, 292)
        Me.ComboBox_ECC.Name = "ComboBox_ECC"
        Me.ComboBox_ECC.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_ECC.TabIndex = 21
        Me.ComboBox_ECC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ECC.Items.AddRange(New Object() {"L (7%)", "M (15%)", "Q (25%)", "H (30%)"})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 323)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 22
        '
        'ComboBox_Font
        '
        Me.ComboBox_Font.Location = New System.Drawing.Point(140, 320)
        Me.ComboBox_Font.Name = "ComboBox_Font"
        Me.ComboBox_Font.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_Font.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 351)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 24
        '
        'Num_FontSize
        '
        Me.Num_FontSize.Location = New System.Drawing.Point(140, 348)
        Me.Num_FontSize.Name = "Num_FontSize"
        Me.Num_FontSize.Size = New System.Drawing.Size(100, 21)
        Me.Num_FontSize.TabIndex = 25
        Me.Num_FontSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num_FontSize.Maximum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.Num_FontSize.DecimalPlaces = 1
        Me.Num_FontSize.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'CheckBox_Bold
        '
        Me.CheckBox_Bold.AutoSize = True
        Me.CheckBox_Bold.Location = New System.Drawing.Point(140, 376)
        Me.CheckBox_Bold.Name = "CheckBox_Bold"
        Me.CheckBox_Bold.TabIndex = 26
        Me.CheckBox_Bold.UseVisualStyleBackColor = True
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(140, 410)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(90, 25)
        Me.Btn_OK.TabIndex = 27
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(250, 410)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(90, 25)
        Me.Btn_Cancel.TabIndex = 28
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Frm_Printer
        '
        Me.AcceptButton = Me.Btn_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn_Cancel
        Me.ClientSize = New System.Drawing.Size(360, 447)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.CheckBox_Bold)
        Me.Controls.Add(Me.Num_FontSize)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ComboBox_Font)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ComboBox_ECC)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Num_QRSize)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Num_Copies)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Num_LineSpace)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Num_TextLeft)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Num_TextTop)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Num_QRLeft)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Num_QRTop)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Num_PaperWidth)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Num_PaperLength)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox_Printer)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Printer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.Num_PaperLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_PaperWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_QRTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_QRLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_TextTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_TextLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_LineSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Copies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_QRSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_FontSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Printer As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Num_PaperLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Num_PaperWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Num_QRTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Num_QRLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Num_TextTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Num_TextLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Num_LineSpace As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Num_Copies As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Num_QRSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_ECC As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Font As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Num_FontSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox_Bold As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
End Class
