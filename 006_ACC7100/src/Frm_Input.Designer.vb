<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Input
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.EditConfig_1 = New NorleNix.EditConfig_()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.EditConfig_2 = New NorleNix.EditConfig_()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.EditConfig_3 = New NorleNix.EditConfig_()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.EditConfig_4 = New NorleNix.EditConfig_()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.EditConfig_5 = New NorleNix.EditConfig_()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.EditConfig_6 = New NorleNix.EditConfig_()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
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
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel9)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel11)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel12)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel14)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel17)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel18)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel19)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel20)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel21)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel22)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel23)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel24)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel25)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel26)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel27)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel28)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel29)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel30)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(660, 29)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Location = New System.Drawing.Point(10, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox1.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.ComboBox2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(660, 29)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Location = New System.Drawing.Point(10, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox2.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.ComboBox3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(660, 29)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Location = New System.Drawing.Point(10, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox3.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.ComboBox4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(660, 29)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Location = New System.Drawing.Point(10, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox4.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 3600
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CRange = "(0-3600)"
        Me.EditConfig_1.CTrackMax = 3600
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(660, 29)

        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.TextBox1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(660, 29)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Location = New System.Drawing.Point(10, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(250, 20)
        Me.TextBox1.Location = New System.Drawing.Point(270, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 23)

        Me.TextBox1.MaxLength = 20

        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.ComboBox5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(660, 29)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Location = New System.Drawing.Point(10, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox5.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.ComboBox6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(660, 29)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Location = New System.Drawing.Point(10, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox6.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.ComboBox7)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(660, 29)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Location = New System.Drawing.Point(10, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox7.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Controls.Add(Me.ComboBox8)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(660, 29)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Location = New System.Drawing.Point(10, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox8.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 3600
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CRange = "(0-3600)"
        Me.EditConfig_2.CTrackMax = 3600
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(660, 29)

        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.TextBox2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(660, 29)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Location = New System.Drawing.Point(10, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(250, 20)
        Me.TextBox2.Location = New System.Drawing.Point(270, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(300, 23)

        Me.TextBox2.MaxLength = 20

        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Controls.Add(Me.ComboBox9)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(660, 29)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Location = New System.Drawing.Point(10, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox9.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Controls.Add(Me.ComboBox10)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(660, 29)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Location = New System.Drawing.Point(10, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox10.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Controls.Add(Me.ComboBox11)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(660, 29)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Location = New System.Drawing.Point(10, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox11.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel14.Controls.Add(Me.Label14)
        Me.Panel14.Controls.Add(Me.ComboBox12)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(660, 29)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Location = New System.Drawing.Point(10, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox12.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 3600
        Me.EditConfig_3.CNumMin = 0
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CRange = "(0-3600)"
        Me.EditConfig_3.CTrackMax = 3600
        Me.EditConfig_3.CTrackMin = 0
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(660, 29)

        Me.Panel15.Controls.Add(Me.Label15)
        Me.Panel15.Controls.Add(Me.TextBox3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(660, 29)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(0)
        Me.Label15.Location = New System.Drawing.Point(10, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(250, 20)
        Me.TextBox3.Location = New System.Drawing.Point(270, 3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(300, 23)

        Me.TextBox3.MaxLength = 20

        Me.Panel16.Controls.Add(Me.Label16)
        Me.Panel16.Controls.Add(Me.ComboBox13)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(660, 29)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.Label16.Location = New System.Drawing.Point(10, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox13.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel17.Controls.Add(Me.Label17)
        Me.Panel17.Controls.Add(Me.ComboBox14)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(660, 29)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Location = New System.Drawing.Point(10, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox14.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel18.Controls.Add(Me.Label18)
        Me.Panel18.Controls.Add(Me.ComboBox15)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(660, 29)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Location = New System.Drawing.Point(10, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox15.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel19.Controls.Add(Me.Label19)
        Me.Panel19.Controls.Add(Me.ComboBox16)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(660, 29)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Location = New System.Drawing.Point(10, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox16.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 3600
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CRange = "(0-3600)"
        Me.EditConfig_4.CTrackMax = 3600
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(660, 29)

        Me.Panel20.Controls.Add(Me.Label20)
        Me.Panel20.Controls.Add(Me.TextBox4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(660, 29)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(0)
        Me.Label20.Location = New System.Drawing.Point(10, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(250, 20)
        Me.TextBox4.Location = New System.Drawing.Point(270, 3)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(300, 23)

        Me.TextBox4.MaxLength = 20

        Me.Panel21.Controls.Add(Me.Label21)
        Me.Panel21.Controls.Add(Me.ComboBox17)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(660, 29)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(0)
        Me.Label21.Location = New System.Drawing.Point(10, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox17.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel22.Controls.Add(Me.Label22)
        Me.Panel22.Controls.Add(Me.ComboBox18)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(660, 29)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Location = New System.Drawing.Point(10, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox18.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel23.Controls.Add(Me.Label23)
        Me.Panel23.Controls.Add(Me.ComboBox19)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(660, 29)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Location = New System.Drawing.Point(10, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox19.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel24.Controls.Add(Me.Label24)
        Me.Panel24.Controls.Add(Me.ComboBox20)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(660, 29)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(0)
        Me.Label24.Location = New System.Drawing.Point(10, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox20.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.EditConfig_5.CNTScale = CType(1, Long)
        Me.EditConfig_5.CNumIncrement = 1
        Me.EditConfig_5.CNumMax = 3600
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumPoint = 0
        Me.EditConfig_5.CRange = "(0-3600)"
        Me.EditConfig_5.CTrackMax = 3600
        Me.EditConfig_5.CTrackMin = 0
        Me.EditConfig_5.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(660, 29)

        Me.Panel25.Controls.Add(Me.Label25)
        Me.Panel25.Controls.Add(Me.TextBox5)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(660, 29)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(0)
        Me.Label25.Location = New System.Drawing.Point(10, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(250, 20)
        Me.TextBox5.Location = New System.Drawing.Point(270, 3)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(300, 23)

        Me.TextBox5.MaxLength = 20

        Me.Panel26.Controls.Add(Me.Label26)
        Me.Panel26.Controls.Add(Me.ComboBox21)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(660, 29)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(0)
        Me.Label26.Location = New System.Drawing.Point(10, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox21.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel27.Controls.Add(Me.Label27)
        Me.Panel27.Controls.Add(Me.ComboBox22)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(660, 29)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(0)
        Me.Label27.Location = New System.Drawing.Point(10, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox22.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel28.Controls.Add(Me.Label28)
        Me.Panel28.Controls.Add(Me.ComboBox23)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(660, 29)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(0)
        Me.Label28.Location = New System.Drawing.Point(10, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox23.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.Panel29.Controls.Add(Me.Label29)
        Me.Panel29.Controls.Add(Me.ComboBox24)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(660, 29)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(0)
        Me.Label29.Location = New System.Drawing.Point(10, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(250, 20)
        Me.ComboBox24.Location = New System.Drawing.Point(270, 3)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(300, 23)

        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1
        Me.EditConfig_6.CNumMax = 3600
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 0
        Me.EditConfig_6.CRange = "(0-3600)"
        Me.EditConfig_6.CTrackMax = 3600
        Me.EditConfig_6.CTrackMin = 0
        Me.EditConfig_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(660, 29)

        Me.Panel30.Controls.Add(Me.Label30)
        Me.Panel30.Controls.Add(Me.TextBox6)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(660, 29)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(0)
        Me.Label30.Location = New System.Drawing.Point(10, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(250, 20)
        Me.TextBox6.Location = New System.Drawing.Point(270, 3)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(300, 23)

        Me.TextBox6.MaxLength = 20

        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Input"
        Me.Text = "Frm_Input"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_1 As NorleNix.EditConfig_
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_2 As NorleNix.EditConfig_
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_3 As NorleNix.EditConfig_
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_4 As NorleNix.EditConfig_
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_5 As NorleNix.EditConfig_
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_6 As NorleNix.EditConfig_
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
End Class
