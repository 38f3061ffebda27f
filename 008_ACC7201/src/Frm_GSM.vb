' Moves the cellular, SMS, GPRS and GPS settings between the form's controls and two shared
' stores: BigConfig_GSM.ConfigList and the site text in Config_string. ReadValue fills the
' controls from fixed ConfigList indexes, and WriteValue writes the controls back to those same
' indexes. On load, Linguister sets the captions and init reads the values. After that, each time
' the form is re-enabled it either reads or writes depending on ReadValueFlag, and closing the
' form always writes. Coordinates appear twice, as decimal degrees in TextBox9/TextBox7 and as
' degree-minute-second spinners, and pase1 and pase2 convert between the two forms.
Imports NorleNix

Public Class Frm_GSM
    ''' <summary>
    ''' The characters TextBox_KeyPress accepts in the phone-number boxes. Any other key except
    ''' backspace is dropped there.
    ''' </summary>
    Private Const charSet As String = "0123456789"
    ''' <summary>
    ''' Re-entry guards for the longitude and latitude ValueChanged handlers. While one is set,
    ''' spinner changes made by the handler itself do not run the conversion again.
    ''' </summary>
    Dim Handled1 As Boolean = False
    Dim Handled2 As Boolean = False

    Private Sub Frm_GSM_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadValueFlag is owned elsewhere and picks the direction on re-enable: either refresh
        ' the controls from ConfigList or push the controls into it.
        If Me.Enabled = True Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_GSM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always writes, so edits reach ConfigList even when no re-enable follows.
        WriteValue()
    End Sub

    Private Sub init()
        ReadValue()
        ' The English limit of 38 is twice the Chinese limit of 19. ReadValue truncates stored
        ' site text to the same numbers, so loaded text never exceeds what the user could type.
        If Common.Language = Common._Language.英文 Then
            TextBox6.MaxLength = 38
        Else
            TextBox6.MaxLength = 19
        End If
    End Sub

    Private Sub Frm_GSM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Captions are set before init so the placeholder and labels appear in the chosen
        ' language.
        Linguister()
        init()
        ' IME input is turned off for the phone number and APN boxes.
        TextBox1.ImeMode = ImeMode.Disable
        TextBox2.ImeMode = ImeMode.Disable
        TextBox3.ImeMode = ImeMode.Disable
        TextBox4.ImeMode = ImeMode.Disable
        TextBox5.ImeMode = ImeMode.Disable
        TextBox8.ImeMode = ImeMode.Disable

    End Sub

    Public Sub ReadValue()
        ' An exception anywhere in this block is swallowed. The assignments after the failing one
        ' are skipped, and those controls keep their earlier values.
        Try
            '蜂窝网络开关
            CheckBox9.Checked = IIf(BigConfig_GSM.ConfigList(135).IndataValue = 1, True, False)
            '短信使能开关
            CheckBox8.Checked = IIf(BigConfig_GSM.ConfigList(0).IndataValue = 1, True, False)
            '电话号码1使能
            CheckBox6.Checked = IIf(BigConfig_GSM.ConfigList(1).IndataValue = 1, True, False)
            '电话号码2使能
            CheckBox2.Checked = IIf(BigConfig_GSM.ConfigList(12).IndataValue = 1, True, False)
            '电话号码3使能
            CheckBox3.Checked = IIf(BigConfig_GSM.ConfigList(23).IndataValue = 1, True, False)
            '电话号码4使能
            CheckBox4.Checked = IIf(BigConfig_GSM.ConfigList(34).IndataValue = 1, True, False)
            '电话号码5使能
            CheckBox5.Checked = IIf(BigConfig_GSM.ConfigList(45).IndataValue = 1, True, False)
            '通讯常通讯失败熔断器动作类型
            Label2.Text = SharedFun.GetLanString(BigConfig_GSM.ConfigList(106).IndataValue, Action_C, Action_TW, Action_E)

            ' Each phone number's text starts one index after its enable flag, and consecutive
            ' entries are 11 indexes apart: 1/2, 12/13, 23/24, 34/35, 45/46. WriteValue uses the
            ' same layout.
            TextBox1.Text = AsciiToChar(BigConfig_GSM.ConfigList, 20, 2)
            TextBox2.Text = AsciiToChar(BigConfig_GSM.ConfigList, 20, 13)
            TextBox3.Text = AsciiToChar(BigConfig_GSM.ConfigList, 20, 24)
            TextBox4.Text = AsciiToChar(BigConfig_GSM.ConfigList, 20, 35)
            TextBox5.Text = AsciiToChar(BigConfig_GSM.ConfigList, 20, 46)
            '站点信息
            TextBox6.Text = Config_string.GSM站点信息
            ' Stored site text longer than the current language's MaxLength is cut to fit.
            If Common.Language = Common._Language.英文 Then
                If Len(TextBox6.Text) > 38 Then
                    TextBox6.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 38)
                End If
            Else
                If Len(TextBox6.Text) > 19 Then
                    TextBox6.Text = Microsoft.VisualBasic.Left(TextBox6.Text, 19)
                End If
            End If

            ' Empty site text is replaced by the grey prompt. WriteValue and TextBox6_MouseClick
            ' recognise that prompt in all three languages and treat it as empty.
            If Len(Trim(TextBox6.Text)) = 0 Then
                TextBox6.Text = Info(info_Text.输入站点信息)
                TextBox6.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                TextBox6.ForeColor = Color.Black
            End If
            'GPRS使能
            CheckBox10.Checked = IIf(BigConfig_GSM.ConfigList(107).IndataValue = 1, True, False)
            'APN
            TextBox8.Text = AsciiToChar(BigConfig_GSM.ConfigList, 40, 108)
            'GPS使能
            CheckBox11.Checked = IIf(BigConfig_GSM.ConfigList(128).IndataValue = 1, True, False)
            '经度
            Dim gpsvalue(3), value_dd As Double '度分秒
            ' Joins the high word from index 130 and the low word from 129, the order WriteValue
            ' splits them in. The value is millionths of a degree: 1731 and 57184 give 113500000,
            ' which divides to 113.5.
            value_dd = SharedFun.CU16toInt32(BigConfig_GSM.ConfigList(130).IndataValue, BigConfig_GSM.ConfigList(129).IndataValue, True) / 1000000
            TextBox9.Text = Format(value_dd, "0.000000")
            ' Setting the three spinners may raise NumericUpDown1_ValueChanged, which rewrites
            ' TextBox9 from degrees, minutes and seconds. The result matches, because pase2's
            ' minimum of 0.00036 seconds is only 0.0000001 degrees and rounds away at six
            ' decimals.
            gpsvalue = pase2(value_dd)
            NumericUpDown1.Value = CType(gpsvalue(0), Decimal)
            NumericUpDown2.Value = CType(gpsvalue(1), Decimal)
            ' Floating-point remainders can leave the seconds a hair under 60, so they are capped
            ' at 59.9999.
            If gpsvalue(2) > 59.9999 Then gpsvalue(2) = 59.9999
            NumericUpDown3.Value = CType(gpsvalue(2), Decimal)
            '纬度
            value_dd = SharedFun.CU16toInt32(BigConfig_GSM.ConfigList(132).IndataValue, BigConfig_GSM.ConfigList(131).IndataValue, True) / 1000000
            TextBox7.Text = Format(value_dd, "0.000000")
            gpsvalue = pase2(value_dd)
            NumericUpDown4.Value = CType(gpsvalue(0), Decimal)
            NumericUpDown5.Value = CType(gpsvalue(1), Decimal)
            If gpsvalue(2) > 59.9999 Then gpsvalue(2) = 59.9999
            NumericUpDown6.Value = CType(gpsvalue(2), Decimal)
            '海拔
            EditConfig_3.CValue = SharedFun.CU16toInt32(BigConfig_GSM.ConfigList(134).IndataValue, BigConfig_GSM.ConfigList(133).IndataValue, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue index for index. Flags become 1 or 0, and no exception handling surrounds
    ''' the writes.
    ''' </summary>
    Public Sub WriteValue()
        '蜂窝网络开关
        BigConfig_GSM.ConfigList(135).IndataValue = IIf(CheckBox9.Checked = True, 1, 0)
        '短信使能开关
        BigConfig_GSM.ConfigList(0).IndataValue = IIf(CheckBox8.Checked = True, 1, 0)
        '电话号码1使能
        BigConfig_GSM.ConfigList(1).IndataValue = IIf(CheckBox6.Checked = True, 1, 0)
        '电话号码2使能
        BigConfig_GSM.ConfigList(12).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
        '电话号码3使能
        BigConfig_GSM.ConfigList(23).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
        '电话号码4使能
        BigConfig_GSM.ConfigList(34).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
        '电话号码5使能
        BigConfig_GSM.ConfigList(45).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)

        ' Phone numbers and the APN go through CharToAscii with different widths and start
        ' indexes. The last argument is 32 for phone numbers and 0 for the APN.
        CharToAscii(BigConfig_GSM.ConfigList, 20, 2, Trim(TextBox1.Text), 32)
        CharToAscii(BigConfig_GSM.ConfigList, 20, 13, Trim(TextBox2.Text), 32)
        CharToAscii(BigConfig_GSM.ConfigList, 20, 24, Trim(TextBox3.Text), 32)
        CharToAscii(BigConfig_GSM.ConfigList, 20, 35, Trim(TextBox4.Text), 32)
        CharToAscii(BigConfig_GSM.ConfigList, 20, 46, Trim(TextBox5.Text), 32)
        '站点信息
        If Trim(TextBox6.Text) = info_Text_C(info_Text.输入站点信息) Or Trim(TextBox6.Text) = info_Text_TW(info_Text.输入站点信息) Or Trim(TextBox6.Text) = info_Text_E(info_Text.输入站点信息) Then
            Config_string.GSM站点信息 = ""
        Else
            Config_string.GSM站点信息 = Trim(TextBox6.Text)
        End If
        'GPRS使能
        BigConfig_GSM.ConfigList(107).IndataValue = IIf(CheckBox10.Checked = True, 1, 0)
        'APN
        CharToAscii(BigConfig_GSM.ConfigList, 40, 108, Trim(TextBox8.Text), 0)
        'GPS使能
        BigConfig_GSM.ConfigList(128).IndataValue = IIf(CheckBox11.Checked = True, 1, 0)
        '经度
        Dim value_gps As UInt32
        ' Replacing the comma lets comma-decimal text parse, since Val only reads a dot. For
        ' example, "113,5" becomes 113.5, then 113500000. The high word 1731 goes to 130 and the
        ' low word 57184 goes to 129.
        value_gps = SharedFun.CUint32(CInt(Val(TextBox9.Text.Replace(",", ".")) * 1000000))
        BigConfig_GSM.ConfigList(130).IndataValue = CUShort(value_gps >> 16)
        BigConfig_GSM.ConfigList(129).IndataValue = CUShort(value_gps And &HFFFFUL)
        '纬度
        value_gps = SharedFun.CUint32(CInt(Val(TextBox7.Text.Replace(",", ".")) * 1000000))
        BigConfig_GSM.ConfigList(132).IndataValue = CUShort(value_gps >> 16)
        BigConfig_GSM.ConfigList(131).IndataValue = CUShort(value_gps And &HFFFFUL)
        '海拔
        value_gps = SharedFun.CUint32(CInt(EditConfig_3.CValue))
        ' Altitude uses the same high/low split, but it is a whole number with no scaling.
        BigConfig_GSM.ConfigList(134).IndataValue = CUShort(value_gps >> 16)
        BigConfig_GSM.ConfigList(133).IndataValue = CUShort(value_gps And &HFFFFUL)

    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        ' Each enable checkbox gates its own panel or text box. ReadValue setting Checked fires
        ' these handlers, so the enabled state follows the loaded flags.
        Panel2.Enabled = CheckBox8.Checked
    End Sub
    Private Sub CheckBox6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        TextBox1.Enabled = CheckBox6.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        TextBox2.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        TextBox3.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        TextBox4.Enabled = CheckBox4.Checked
    End Sub
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        TextBox5.Enabled = CheckBox5.Checked
    End Sub

  
    ''' <summary>
    ''' Shared by the five phone boxes and the APN box. The sender decides which rule applies.
    ''' </summary>
    Private Sub Textbox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress, TextBox3.KeyPress, TextBox4.KeyPress, TextBox5.KeyPress, TextBox8.KeyPress
        Dim tempTextBox As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        ' Only digits and backspace get through the phone boxes. TextBox8 shares this handler and
        ' accepts other characters too, except the two below.
        If (tempTextBox IsNot TextBox8 And charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack) Or e.KeyChar = "%" Or e.KeyChar = "'" Then
            ' And binds tighter than Or, so % and ' are refused in all six boxes, while the
            ' digit-only rule applies to every box except TextBox8.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Restores the grey prompt when the user leaves the site box empty.
    ''' </summary>
    Private Sub TextBox6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.LostFocus
        If Len(Trim(TextBox6.Text)) = 0 Then
            TextBox6.Text = Info(info_Text.输入站点信息)
            TextBox6.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub

    Private Sub TextBox6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox6.MouseClick
        ' The text is compared against all three language tables, so a prompt placed under any
        ' language is cleared on click.
        If TextBox6.Text = info_Text_C(info_Text.输入站点信息) Or TextBox6.Text = info_Text_E(info_Text.输入站点信息) Or TextBox6.Text = info_Text_TW(info_Text.输入站点信息) Then
            TextBox6.Text = ""
            TextBox6.ForeColor = Color.Black
        End If
    End Sub
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged
        '经度
        If Handled1 Then Exit Sub
        ' Setting the minute and second spinners raises this same handler. The guard stops that
        ' nested run, so only this outer run recomputes.
        Handled1 = True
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
        ' At exactly ±180 degrees, minutes and seconds are forced to 0, so the result cannot
        ' exceed the range.
        Dim dd As Double
        dd = pase1(NumericUpDown1.Value, NumericUpDown2.Value, NumericUpDown3.Value)
        ' Zero degrees carries no sign, so a value like -0.5 would otherwise turn positive. The
        ' minus sign is taken from the existing decimal text instead.
        If NumericUpDown1.Value = 0 And TextBox9.Text.StartsWith("-") Then dd = -dd
        TextBox9.Text = Format(dd, "0.000000")

    End Sub
    Private Sub NumericUpDown4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged
        '纬度
        If Handled2 Then Exit Sub
        ' Works like the longitude handler but uses the ±90 limit. The guard flag is separate so
        ' the two handlers don't block each other.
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
        Dim dd As Double
        ' Max 90 makes pase1 zero the minutes and seconds at either pole.
        dd = pase1(NumericUpDown4.Value, NumericUpDown5.Value, NumericUpDown6.Value, 90)
        If NumericUpDown4.Value = 0 And TextBox7.Text.StartsWith("-") Then dd = -dd
        TextBox7.Text = Format(dd, "0.000000")
    End Sub
    ''' <summary>
    ''' Converts degrees, minutes and seconds to signed decimal degrees. At or beyond ±Max, minutes
    ''' and seconds are ignored. The sign comes from D alone, so D = 0 is always positive. Example:
    ''' D = -22, F = 15, M = 0 gives -(22 + 0.25) = -22.25.
    ''' </summary>
    Function pase1(ByVal D As Double, ByVal F As Double, ByVal M As Double, Optional ByVal Max As Integer = 180) As Double
        If D >= Max Or D <= -1 * Max Then
            F = 0
            M = 0
        End If

        Dim Sin As Integer = -1
        If D >= 0 Then Sin = 1
        D = Math.Abs(D)
        Dim a As Double = 0
        a = (M / 60 / 60 + F / 60 + D) * Sin
        pase1 = a
    End Function
    ''' <summary>
    ''' Splits decimal degrees into degrees, minutes and seconds, with only the degrees signed.
    ''' Temp(3) has four slots, but only three are filled. Example: -22.25 gives Sin -1, D 22,
    ''' minutes 15, seconds 0, and returns -22, 15, 0.00036. For -0.5 the degrees come back as 0 and
    ''' the sign is lost.
    ''' </summary>
    Function pase2(ByVal P As Double) As Double()
        '度分秒
        Dim Sin As Integer = -1
        If P > 0 Then Sin = 1
        P = Math.Abs(P)
        Dim Temp(3) As Double
        Dim D As Double
        D = Fix(P)
        Dim M As Double
        Dim F As Double
        F = (P - D) * 60
        M = Fix(F)
        F = (F - M) * 60
        Dim Miao As Double
        Miao = F
        ' Seconds never fall below 0.00036, which is 0.0000001 degrees, too small to show in the
        ' six-decimal text.
        If Miao < 0.00036 Then Miao = 0.00036
        Temp(0) = D * Sin
        Temp(1) = M
        Temp(2) = Miao
        Return Temp
    End Function
    ''' <summary>
    ''' Simplified Chinese, Traditional Chinese, and everything else (English) each set the same
    ''' controls. A control left out of one branch keeps its designer text in that language.
    ''' </summary>
    Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            Me.CheckBox9.Text = "SGE02-4G使能"
            Me.CheckBox8.Text = "SMS使能"

            Me.GroupBox1.Text = "电话号码激活"
            Me.CheckBox6.Text = "电话号码1"
            Me.CheckBox2.Text = "电话号码2"
            Me.CheckBox3.Text = "电话号码3"
            Me.CheckBox4.Text = "电话号码4"
            Me.CheckBox5.Text = "电话号码5"
            Me.GroupBox3.Text = "站点信息"
            Me.Button1.Text = "短信通知内容设置"
            Me.Button2.Text = "短信回传内容设置"
            Me.Label1.Text = "短信通信失败动作类型"
            Me.CheckBox10.Text = "GPRS使能"
            Me.CheckBox11.Text = "GPS使能"
            Me.Label4.Text = "经度"
            Me.Label6.Text = "纬度"

            Me.EditConfig_3.CName = "海拔"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.CheckBox9.Text = "SGE02-4G使能"
            Me.CheckBox8.Text = "SMS使能"

            Me.GroupBox1.Text = "電話號碼激活"
            Me.CheckBox6.Text = "電話號碼1"
            Me.CheckBox2.Text = "電話號碼2"
            Me.CheckBox3.Text = "電話號碼3"
            Me.CheckBox4.Text = "電話號碼4"
            Me.CheckBox5.Text = "電話號碼5"
            Me.GroupBox3.Text = "站點信息"
            Me.Button1.Text = "短信通知內容設置"
            Me.Button2.Text = "短信回傳內容設置"
            Me.Label1.Text = "短信通信失敗動作類型"
            Me.CheckBox10.Text = "GPRS使能"
            Me.CheckBox11.Text = "GPS使能"
            Me.Label4.Text = "經度"
            Me.Label6.Text = "緯度"

            Me.EditConfig_3.CName = "海拔"
        Else
            Me.CheckBox9.Text = "SGE02-4G Enable"
            Me.CheckBox8.Text = "SMS Enable"

            Me.GroupBox1.Text = "Telephone Number"
            Me.CheckBox6.Text = "Phone 1"
            Me.CheckBox2.Text = "Phone 2"
            Me.CheckBox3.Text = "Phone 3"
            Me.CheckBox4.Text = "Phone 4"
            Me.CheckBox5.Text = "Phone 5"
            Me.GroupBox3.Text = "Description"
            Me.Button1.Text = "Notice Content Settings"
            Me.Button2.Text = "Back Content Settings"
            Me.Label1.Text = "Com Fail Warn"
            Me.CheckBox10.Text = "GPRS Enable"
            Me.CheckBox11.Text = "GPS Enable"
            Me.Label4.Text = "Longitude"
            Me.Label6.Text = "Latitude"

            Me.EditConfig_3.CName = "Altitude"
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        Me.Panel3.Enabled = Me.CheckBox9.Checked
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        Me.Panel4.Enabled = Me.CheckBox10.Checked
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        ' Unlike the other toggles, this is inverted: Panel5 is enabled only while CheckBox11 is
        ' unchecked.
        Me.Panel5.Enabled = Not Me.CheckBox11.Checked
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged

    End Sub
End Class
