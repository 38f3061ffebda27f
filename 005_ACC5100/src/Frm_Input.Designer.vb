<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Input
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(760, 29)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Size = New System.Drawing.Size(170, 16)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox2.Size = New System.Drawing.Size(300, 21)
        Me.Panel2.Controls.Add(Me.ComboBox2)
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(760, 29)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(3, 6)
        Me.Label4.Size = New System.Drawing.Size(170, 16)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox4.Size = New System.Drawing.Size(300, 21)
        Me.Panel4.Controls.Add(Me.ComboBox4)
        Me.EditConfig_5 = New NorleNix.EditConfig_()
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_5.CNumMin = 0
        Me.EditConfig_5.CNumMax = 3600
        Me.EditConfig_5.CUnit = "s"
        Me.EditConfig_5.CRange = "(0-3600)"
        Me.EditConfig_6 = New NorleNix.EditConfig_()
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumMax = 65535
        Me.EditConfig_6.CRange = "(0-65535)"
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(760, 29)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(3, 6)
        Me.Label7.Size = New System.Drawing.Size(170, 16)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Location = New System.Drawing.Point(180, 3)
        Me.TextBox7.Size = New System.Drawing.Size(300, 21)
        Me.Panel7.Controls.Add(Me.TextBox7)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(760, 29)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(3, 6)
        Me.Label8.Size = New System.Drawing.Size(170, 16)
        Me.Panel8.Controls.Add(Me.Label8)
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox8.Size = New System.Drawing.Size(300, 21)
        Me.Panel8.Controls.Add(Me.ComboBox8)
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(760, 29)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Size = New System.Drawing.Size(170, 16)
        Me.Panel9.Controls.Add(Me.Label9)
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox9.Size = New System.Drawing.Size(300, 21)
        Me.Panel9.Controls.Add(Me.ComboBox9)
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(760, 29)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label10.Name = "Label10"
        Me.Label10.Location = New System.Drawing.Point(3, 6)
        Me.Label10.Size = New System.Drawing.Size(170, 16)
        Me.Panel10.Controls.Add(Me.Label10)
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox10.Size = New System.Drawing.Size(300, 21)
        Me.Panel10.Controls.Add(Me.ComboBox10)
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(760, 29)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label11.Name = "Label11"
        Me.Label11.Location = New System.Drawing.Point(3, 6)
        Me.Label11.Size = New System.Drawing.Size(170, 16)
        Me.Panel11.Controls.Add(Me.Label11)
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox11.Size = New System.Drawing.Size(300, 21)
        Me.Panel11.Controls.Add(Me.ComboBox11)
        Me.EditConfig_12 = New NorleNix.EditConfig_()
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_12.CNumMin = 0
        Me.EditConfig_12.CNumMax = 3600
        Me.EditConfig_12.CUnit = "s"
        Me.EditConfig_12.CRange = "(0-3600)"
        Me.EditConfig_13 = New NorleNix.EditConfig_()
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumMax = 65535
        Me.EditConfig_13.CRange = "(0-65535)"
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(760, 29)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label14.Name = "Label14"
        Me.Label14.Location = New System.Drawing.Point(3, 6)
        Me.Label14.Size = New System.Drawing.Size(170, 16)
        Me.Panel14.Controls.Add(Me.Label14)
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Location = New System.Drawing.Point(180, 3)
        Me.TextBox14.Size = New System.Drawing.Size(300, 21)
        Me.Panel14.Controls.Add(Me.TextBox14)
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(760, 29)
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label15.Name = "Label15"
        Me.Label15.Location = New System.Drawing.Point(3, 6)
        Me.Label15.Size = New System.Drawing.Size(170, 16)
        Me.Panel15.Controls.Add(Me.Label15)
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox15.Size = New System.Drawing.Size(300, 21)
        Me.Panel15.Controls.Add(Me.ComboBox15)
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(760, 29)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label16.Name = "Label16"
        Me.Label16.Location = New System.Drawing.Point(3, 6)
        Me.Label16.Size = New System.Drawing.Size(170, 16)
        Me.Panel16.Controls.Add(Me.Label16)
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox16.Size = New System.Drawing.Size(300, 21)
        Me.Panel16.Controls.Add(Me.ComboBox16)
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(760, 29)
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label17.Name = "Label17"
        Me.Label17.Location = New System.Drawing.Point(3, 6)
        Me.Label17.Size = New System.Drawing.Size(170, 16)
        Me.Panel17.Controls.Add(Me.Label17)
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox17.Size = New System.Drawing.Size(300, 21)
        Me.Panel17.Controls.Add(Me.ComboBox17)
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(760, 29)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label18.Name = "Label18"
        Me.Label18.Location = New System.Drawing.Point(3, 6)
        Me.Label18.Size = New System.Drawing.Size(170, 16)
        Me.Panel18.Controls.Add(Me.Label18)
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox18.Size = New System.Drawing.Size(300, 21)
        Me.Panel18.Controls.Add(Me.ComboBox18)
        Me.EditConfig_19 = New NorleNix.EditConfig_()
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumMax = 3600
        Me.EditConfig_19.CUnit = "s"
        Me.EditConfig_19.CRange = "(0-3600)"
        Me.EditConfig_20 = New NorleNix.EditConfig_()
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_20.CNumMin = 0
        Me.EditConfig_20.CNumMax = 65535
        Me.EditConfig_20.CRange = "(0-65535)"
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(760, 29)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label21.Name = "Label21"
        Me.Label21.Location = New System.Drawing.Point(3, 6)
        Me.Label21.Size = New System.Drawing.Size(170, 16)
        Me.Panel21.Controls.Add(Me.Label21)
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Location = New System.Drawing.Point(180, 3)
        Me.TextBox21.Size = New System.Drawing.Size(300, 21)
        Me.Panel21.Controls.Add(Me.TextBox21)
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(760, 29)
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label22.Name = "Label22"
        Me.Label22.Location = New System.Drawing.Point(3, 6)
        Me.Label22.Size = New System.Drawing.Size(170, 16)
        Me.Panel22.Controls.Add(Me.Label22)
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox22.Size = New System.Drawing.Size(300, 21)
        Me.Panel22.Controls.Add(Me.ComboBox22)
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(760, 29)
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label23.Name = "Label23"
        Me.Label23.Location = New System.Drawing.Point(3, 6)
        Me.Label23.Size = New System.Drawing.Size(170, 16)
        Me.Panel23.Controls.Add(Me.Label23)
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox23.Size = New System.Drawing.Size(300, 21)
        Me.Panel23.Controls.Add(Me.ComboBox23)
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(760, 29)
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label24.Name = "Label24"
        Me.Label24.Location = New System.Drawing.Point(3, 6)
        Me.Label24.Size = New System.Drawing.Size(170, 16)
        Me.Panel24.Controls.Add(Me.Label24)
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox24.Size = New System.Drawing.Size(300, 21)
        Me.Panel24.Controls.Add(Me.ComboBox24)
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(760, 29)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label25.Name = "Label25"
        Me.Label25.Location = New System.Drawing.Point(3, 6)
        Me.Label25.Size = New System.Drawing.Size(170, 16)
        Me.Panel25.Controls.Add(Me.Label25)
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox25.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox25.Size = New System.Drawing.Size(300, 21)
        Me.Panel25.Controls.Add(Me.ComboBox25)
        Me.EditConfig_26 = New NorleNix.EditConfig_()
        Me.EditConfig_26.Name = "EditConfig_26"
        Me.EditConfig_26.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_26.CNumMin = 0
        Me.EditConfig_26.CNumMax = 3600
        Me.EditConfig_26.CUnit = "s"
        Me.EditConfig_26.CRange = "(0-3600)"
        Me.EditConfig_27 = New NorleNix.EditConfig_()
        Me.EditConfig_27.Name = "EditConfig_27"
        Me.EditConfig_27.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_27.CNumMin = 0
        Me.EditConfig_27.CNumMax = 65535
        Me.EditConfig_27.CRange = "(0-65535)"
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(760, 29)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label28.Name = "Label28"
        Me.Label28.Location = New System.Drawing.Point(3, 6)
        Me.Label28.Size = New System.Drawing.Size(170, 16)
        Me.Panel28.Controls.Add(Me.Label28)
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Location = New System.Drawing.Point(180, 3)
        Me.TextBox28.Size = New System.Drawing.Size(300, 21)
        Me.Panel28.Controls.Add(Me.TextBox28)
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(760, 29)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label29.Name = "Label29"
        Me.Label29.Location = New System.Drawing.Point(3, 6)
        Me.Label29.Size = New System.Drawing.Size(170, 16)
        Me.Panel29.Controls.Add(Me.Label29)
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox29.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox29.Size = New System.Drawing.Size(300, 21)
        Me.Panel29.Controls.Add(Me.ComboBox29)
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(760, 29)
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label30.Name = "Label30"
        Me.Label30.Location = New System.Drawing.Point(3, 6)
        Me.Label30.Size = New System.Drawing.Size(170, 16)
        Me.Panel30.Controls.Add(Me.Label30)
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox30.Size = New System.Drawing.Size(300, 21)
        Me.Panel30.Controls.Add(Me.ComboBox30)
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(760, 29)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label31.Name = "Label31"
        Me.Label31.Location = New System.Drawing.Point(3, 6)
        Me.Label31.Size = New System.Drawing.Size(170, 16)
        Me.Panel31.Controls.Add(Me.Label31)
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox31.Size = New System.Drawing.Size(300, 21)
        Me.Panel31.Controls.Add(Me.ComboBox31)
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(760, 29)
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label32.Name = "Label32"
        Me.Label32.Location = New System.Drawing.Point(3, 6)
        Me.Label32.Size = New System.Drawing.Size(170, 16)
        Me.Panel32.Controls.Add(Me.Label32)
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.Location = New System.Drawing.Point(180, 3)
        Me.ComboBox32.Size = New System.Drawing.Size(300, 21)
        Me.Panel32.Controls.Add(Me.ComboBox32)
        Me.EditConfig_33 = New NorleNix.EditConfig_()
        Me.EditConfig_33.Name = "EditConfig_33"
        Me.EditConfig_33.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_33.CNumMin = 0
        Me.EditConfig_33.CNumMax = 3600
        Me.EditConfig_33.CUnit = "s"
        Me.EditConfig_33.CRange = "(0-3600)"
        Me.EditConfig_34 = New NorleNix.EditConfig_()
        Me.EditConfig_34.Name = "EditConfig_34"
        Me.EditConfig_34.Size = New System.Drawing.Size(760, 29)
        Me.EditConfig_34.CNumMin = 0
        Me.EditConfig_34.CNumMax = 65535
        Me.EditConfig_34.CRange = "(0-65535)"
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(760, 29)
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label35.Name = "Label35"
        Me.Label35.Location = New System.Drawing.Point(3, 6)
        Me.Label35.Size = New System.Drawing.Size(170, 16)
        Me.Panel35.Controls.Add(Me.Label35)
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Location = New System.Drawing.Point(180, 3)
        Me.TextBox35.Size = New System.Drawing.Size(300, 21)
        Me.Panel35.Controls.Add(Me.TextBox35)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_5)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel11)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_12)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_13)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel14)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel15)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel16)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel17)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel18)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_19)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_20)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel21)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel22)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel23)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel24)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel25)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_26)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_27)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel28)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel29)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel30)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel31)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel32)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_33)
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_34)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel35)
        '
        'Frm_Input
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Frm_Input"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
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
    Friend WithEvents EditConfig_5 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_6 As NorleNix.EditConfig_
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_12 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_13 As NorleNix.EditConfig_
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_19 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_20 As NorleNix.EditConfig_
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_26 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_27 As NorleNix.EditConfig_
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_33 As NorleNix.EditConfig_
    Friend WithEvents EditConfig_34 As NorleNix.EditConfig_
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
End Class
