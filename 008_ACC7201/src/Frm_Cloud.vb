' Edits the cloud section of the shared Define_ACC7200.BigConfig_Cloud.ConfigList: three text
' fields, a spinner value, longitude, latitude, altitude and two interval settings. ReadValue
' copies list entries into the controls and WriteValue copies them back. Load, and re-enabling
' with ReadValueFlag set, call ReadValue, while closing, and re-enabling with the flag clear, call
' WriteValue. Longitude and latitude each appear twice, as a decimal text box and as
' degree/minute/second spinners, and pase1 and pase2 keep the two forms in step. Key-press and
' text-changed handlers restrict characters, ranges and length.
Imports System
Imports System.Windows.Forms
Imports NorleNix
Public Class Frm_Cloud
    ''' <summary>
    ''' These hold the last in-range coordinates, used to restore the text box when an out-of-range
    ''' value is typed. Being Double, they keep the fractional part.
    ''' </summary>
    Dim longitude As Double = 0
    Dim latitude As Double = 0

    ''' <summary>
    ''' Only these characters can be typed into the password box TextBox0; every other key except
    ''' backspace is discarded in TextBox0_KeyPress.
    ''' </summary>
    Const charSet As String = _
        "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcedfghijklmnopqrstuvwxyz"
    Const portCharSet As String = _
        "0123456789"
    ''' <summary>
    ''' Allowed keys for both coordinate boxes, TextBox5 and TextBox6; the minus sign and dot permit
    ''' signed decimal degrees.
    ''' </summary>
    Const latitudeCharSet As String = _
        "-.0123456789"

    ' flag to determine whether password is shown in plain text
    Dim isOpen As Boolean = False
    ''' <summary>
    ''' Re-entry guard for the longitude spinners: the handler sets NumericUpDown2 and
    ''' NumericUpDown3, which raises the same handler again, and the flag makes those nested calls
    ''' return at once.
    ''' </summary>
    Dim Handled1 As Boolean = False
    ''' <summary>
    ''' Same re-entry guard for the latitude spinners NumericUpDown4 to NumericUpDown6.
    ''' </summary>
    Dim Handled2 As Boolean = False
    ''' <summary>
    ''' Re-enabling the form either reloads the controls from the list or saves them into it,
    ''' depending on Define_ACC7200.ReadValueFlag.
    ''' </summary>
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If Define_ACC7200.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Moudle_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Me.WriteValue()


    End Sub
    ''' <summary>
    ''' The icon's background is matched to the password box so it blends in until hovered; captions
    ''' are set before values are loaded.
    ''' </summary>
    Private Sub Frm_Moudle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.BackColor = TextBox0.BackColor
        Me.Linguister()
        ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' The string fields are decoded from ConfigList with the same numeric arguments that
            ' WriteValue passes, so both methods address the same entries.
            TextBox0.Text = AsciiToChar(Define_ACC7200.BigConfig_Cloud.ConfigList, 16, 50)
            ComboBox2.Text = UnicodeToChar(Define_ACC7200.BigConfig_Cloud.ConfigList, 20, 0)
            TextBox2.Text = AsciiToChar(Define_ACC7200.BigConfig_Cloud.ConfigList, 40, 20)
            ' An out-of-range value makes the spinner throw, which jumps to the Catch and leaves
            ' the remaining controls unread.
            NumericUpDown7.Value = Define_ACC7200.BigConfig_Cloud.ConfigList(58).IndataValue
            Dim MW1(3) As Double
            Dim tmp As Double
            ' Entry 60 holds the high 16 bits and entry 59 the low 16 bits of micro-degrees, so a
            ' stored 116397128 shows as 116.397128.
            tmp = SharedFun.CU16toInt32(Define_ACC7200.BigConfig_Cloud.ConfigList(60).IndataValue, Define_ACC7200.BigConfig_Cloud.ConfigList(59).IndataValue, True) / 1000000
            TextBox5.Text = Format(tmp, "0.000000")
            ' Each spinner assignment below raises NumericUpDown1_ValueChanged, which rebuilds
            ' TextBox5 from the spinners' current values.
            MW1 = pase2(tmp)
            NumericUpDown1.Value = MW1(0)
            NumericUpDown2.Value = MW1(1)
            ' Floating-point leftovers in pase2 can give seconds just under 60, such as 59.99999;
            ' these are clamped to 59.9999.
            If MW1(2) > 59.9999 Then
                MW1(2) = 59.9999
            End If
            NumericUpDown3.Value = MW1(2)
            tmp = SharedFun.CU16toInt32(Define_ACC7200.BigConfig_Cloud.ConfigList(62).IndataValue, Define_ACC7200.BigConfig_Cloud.ConfigList(61).IndataValue, True) / 1000000
            TextBox6.Text = Format(tmp, "0.000000")
            MW1 = pase2(tmp)
            NumericUpDown4.Value = MW1(0)
            NumericUpDown5.Value = MW1(1)
            If MW1(2) > 59.9999 Then
                MW1(2) = 59.9999
            End If
            NumericUpDown6.Value = MW1(2)

            ' Altitude uses the same high/low pair, entries 64 and 63, but without scaling.
            EditConfig_3.CValue = SharedFun.CU16toInt32(Define_ACC7200.BigConfig_Cloud.ConfigList(64).IndataValue, Define_ACC7200.BigConfig_Cloud.ConfigList(63).IndataValue, True)
            EditConfig_2.CValue = Define_ACC7200.BigConfig_Cloud.ConfigList(65).IndataValue
            EditConfig_1.CValue = Define_ACC7200.BigConfig_Cloud.ConfigList(66).IndataValue

        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            CharToAscii(Define_ACC7200.BigConfig_Cloud.ConfigList, 16, 50, TextBox0.Text, 0)
            CharToUnicode(Define_ACC7200.BigConfig_Cloud.ConfigList, 20, 0, ComboBox2.Text)

            CharToAscii(Define_ACC7200.BigConfig_Cloud.ConfigList, 40, 20, TextBox2.Text, 0)

            Define_ACC7200.BigConfig_Cloud.ConfigList(58).IndataValue = NumericUpDown7.Value

            Dim temp As UInt32
            ' Val reads the leading number in the box, and multiplying by 1,000,000 gives
            ' micro-degrees. For example, 39.9 becomes 39900000, so entry 60 gets 608 and entry 59
            ' gets 54112.
            temp = SharedFun.CUint32(Val(TextBox5.Text) * 1000000)
            Define_ACC7200.BigConfig_Cloud.ConfigList(60).IndataValue = temp >> 16
            Define_ACC7200.BigConfig_Cloud.ConfigList(59).IndataValue = temp And &HFFFFUL
            temp = SharedFun.CUint32(Val(TextBox6.Text) * 1000000)
            Define_ACC7200.BigConfig_Cloud.ConfigList(62).IndataValue = temp >> 16
            Define_ACC7200.BigConfig_Cloud.ConfigList(61).IndataValue = temp And &HFFFFUL
            temp = SharedFun.CUint32(EditConfig_3.CValue)
            Define_ACC7200.BigConfig_Cloud.ConfigList(64).IndataValue = temp >> 16
            Define_ACC7200.BigConfig_Cloud.ConfigList(63).IndataValue = temp And &HFFFFUL

            Define_ACC7200.BigConfig_Cloud.ConfigList(65).IndataValue = EditConfig_2.CValue
            Define_ACC7200.BigConfig_Cloud.ConfigList(66).IndataValue = EditConfig_1.CValue

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese variants gets the English captions.
    ''' </summary>
    Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "云服务设置"


            Label2.Text = "模块密码"
            Label5.Text = "站点名称"
            Label1.Text = "服务器URL"
            Label3.Text = "服务器端口"
            Label4.Text = "经度 (°)"
            Label6.Text = "纬度 (°)"

            EditConfig_1.CName = "实时数据间隔"
            EditConfig_2.CName = "历史数据间隔"
            EditConfig_3.CName = "海拔"

        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "雲服務設置"

            Label2.Text = "模塊密碼"
            Label5.Text = "站點名稱"
            Label1.Text = "服務器URL"
            Label3.Text = "服務器端口"
            Label4.Text = "經度 (°)"
            Label6.Text = "緯度 (°)"

            EditConfig_1.CName = "實時數據間隔"
            EditConfig_2.CName = "歷史數據間隔"
            EditConfig_3.CName = "海拔"
        Else
            GroupBox1.Text = "Server Setting"

            Label2.Text = "Password"
            Label5.Text = "Site Name"
            Label1.Text = "URL"
            Label3.Text = "Port"
            Label4.Text = "Longitude(°)"
            Label6.Text = "Latitude(°)"

            EditConfig_1.CName = "Onlin Date Rest Time"
            EditConfig_2.CName = "History Date Rest Time"
            EditConfig_3.CName = "Altitude"
        End If


    End Sub

    ''' <summary>
    ''' isOpen records whether the password is shown. Chr(42) masks the text with asterisks, and
    ''' Nothing removes the mask.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' toggle password view
        If isOpen Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox0.PasswordChar = Chr(42)
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            TextBox0.PasswordChar = Nothing
        End If
    End Sub
    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' highlight when mouse is hovering
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        ' remove highlight when mouse is moved away
        PictureBox1.BackColor = TextBox0.BackColor
    End Sub
    ''' <summary>
    ''' Setting e.Handled discards the keystroke before it reaches the box.
    ''' </summary>
    Private Sub TextBox0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox0.KeyPress
        ' filter input
        If (charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack) _
            Or e.KeyChar = Chr(37) _
            Or e.KeyChar = Chr(39) Then
            e.Handled = True
        End If

    End Sub
    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress, TextBox6.KeyPress
        ' filter input
        If (latitudeCharSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack) _
            Or e.KeyChar = Chr(37) _
            Or e.KeyChar = Chr(39) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' An out-of-range value restores the last good longitude. Writing Text raises this handler
    ''' again, and that pass then stores the restored value. For example, typing a 0 after "180"
    ''' gives "1800", which reverts to "180". Val returns 0 for a lone "-", so 0 is stored.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        ' filter input
        Dim n As Double = Val(TextBox5.Text)
        If CDbl(n) > 180 Or CDbl(n) < -180 Then
            n = longitude
            TextBox5.Text = n
        Else
            longitude = n
        End If
    End Sub
    ''' <summary>
    ''' Same restore-on-overflow rule as the longitude box, with a limit of ±90.
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        ' filter input
        Dim n As Double = Val(TextBox6.Text)
        If CDbl(n) > 90 Or CDbl(n) < -90 Then
            n = latitude
            TextBox6.Text = n
        Else
            latitude = n
        End If
    End Sub
    ''' <summary>
    ''' The limit 16 matches the first number CharToAscii receives for this box.
    ''' </summary>
    Private Sub TextBox0_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox0.TextChanged
        ChkTxtMaxByte(sender, 16)
    End Sub
    ''' <summary>
    ''' The limit 40 matches the first number CharToAscii receives for TextBox2.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ChkTxtMaxByte(sender, 40)
    End Sub
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged

        Dim ret As Double
        If Handled1 Then Exit Sub
        Handled1 = True
        ' At ±180 degrees, minutes and seconds cannot add anything, so they are forced to zero.
        If NumericUpDown1.Value >= 180 Or NumericUpDown1.Value <= -180 Then
            NumericUpDown2.Value = 0
            NumericUpDown3.Value = 0
        End If
        Handled1 = False
        Handled1 = True
        If NumericUpDown1.Value >= 180 Or NumericUpDown1.Value <= -180 Then
            NumericUpDown2.Value = 0
            NumericUpDown3.Value = 0
        End If
        Handled1 = False


        ret = pase1(NumericUpDown1.Value, NumericUpDown2.Value, NumericUpDown3.Value)
        ' The degree spinner cannot carry a sign when it reads 0, so an existing minus in the text
        ' box is kept. For example, -0.5 splits into 0°30', pase1 returns 0.5, and the leading "-"
        ' makes it -0.5.
        If NumericUpDown1.Value = 0 And TextBox5.Text.StartsWith("-") Then ret = -ret
        TextBox5.Text = Format(ret, "0.000000")
    End Sub
    Private Sub NumericUpDown4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged
        Dim ret As Double
        If Handled2 Then Exit Sub
        Handled2 = True
        If NumericUpDown4.Value >= 90 Or NumericUpDown4.Value <= -90 Then
            NumericUpDown5.Value = 0
            NumericUpDown6.Value = 0
        End If
        Handled2 = False
        Handled2 = True
        If NumericUpDown4.Value >= 90 Or NumericUpDown4.Value <= -90 Then
            NumericUpDown5.Value = 0
            NumericUpDown6.Value = 0
        End If
        Handled2 = False

        ' Same conversion as longitude, with a limit of 90 passed to pase1.
        ret = pase1(NumericUpDown4.Value, NumericUpDown5.Value, NumericUpDown6.Value, 90)
        If NumericUpDown4.Value = 0 And TextBox6.Text.StartsWith("-") Then ret = -ret
        TextBox6.Text = Format(ret, "0.000000")
    End Sub

    ''' <summary>
    ''' Returns decimal degrees as sign × (D + F/60 + M/3600), with the sign taken from D alone. For
    ''' example, D=-116, F=23, M=49.66 gives -(116 + 0.383333 + 0.013794) = -116.397128. When D is
    ''' at or beyond ±Max, F and M are zeroed.
    ''' </summary>
    Function pase1(ByVal D As Double, ByVal F As Double, ByVal M As Double, Optional ByVal Max As Integer = 180) As Double

        '返回：度
        If D >= Max Or D <= -1 * Max Then
            F = 0
            M = 0
        End If
        Dim S As Integer = -1
        If D >= 0 Then
            S = 1
        End If

        D = Math.Abs(D)
        pase1 = 0
        pase1 = (M / 60 / 60 + F / 60 + D) * S
        pase1 = pase1

    End Function
    ''' <summary>
    ''' Inverse of pase1: it returns degrees, minutes and seconds in MW(0) to MW(2), and only the
    ''' degrees carry the sign. For example, 116.397128 gives 116, then 0.397128×60 = 23.82768 gives
    ''' 23 minutes, then 0.82768×60 = 49.6608 seconds.
    ''' </summary>
    Function pase2(ByVal P As Double) As Double()


        Dim S As Integer = -1
        If P > 0 Then
            S = 1
        End If

        P = Math.Abs(P)
        Dim M As Double = 0
        Dim J As Double = 0
        Dim MW(3) As Double
        ' Fix truncates toward zero, which is why the absolute value is taken first.
        M = Fix(P)
        J = (P - M) * 60
        Dim F As Double = 0
        F = Fix(J)
        J = (J - F) * 60
        Dim S1 As Double = 0
        S1 = J
        ' Seconds below 0.00036 are raised to 0.00036, so a whole-degree input returns that figure
        ' rather than 0.
        If S1 < 0.00036 Then S1 = 0.00036
        MW(0) = M * S
        MW(1) = F
        MW(2) = S1
        pase2 = MW
    End Function
    Private Sub ComboBox31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        ' The length check on ComboBox2 is skipped while the form is disabled.
        If Not Me.Enabled Then Exit Sub
        Dim TextBox As ComboBox = sender
        ChkTxtMaxByte(TextBox, 40)
    End Sub

End Class
