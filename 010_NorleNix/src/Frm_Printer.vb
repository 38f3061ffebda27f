Imports System.Drawing.Printing

''' <summary>
''' Print setup for the IMEI QR label (opened from the event pages' "Print Setup"): edits the printer
''' settings in My.Settings and loads them into Mod_QRcode.PrinterPara through ReadPrintConfig.
''' </summary>
Public Class Frm_Printer

    Private Sub Frm_Printer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        For Each p As String In PrinterSettings.InstalledPrinters
            ComboBox_Printer.Items.Add(p)
        Next
        For Each f As FontFamily In FontFamily.Families
            ComboBox_Font.Items.Add(f.Name)
        Next
        ComboBox_Printer.Text = My.Settings.打印机名称
        Num_PaperLength.Value = My.Settings.纸张长度
        Num_PaperWidth.Value = My.Settings.纸张宽度
        Num_QRTop.Value = My.Settings.二维码上边距
        Num_QRLeft.Value = My.Settings.二维码左边距
        Num_TextTop.Value = My.Settings.字串上边距
        Num_TextLeft.Value = My.Settings.字串左边距
        Num_LineSpace.Value = My.Settings.字串行间距
        Num_Copies.Value = My.Settings.打印张数
        Num_QRSize.Value = CDec(Val(My.Settings.二维码大小))
        ComboBox_ECC.SelectedIndex = CInt(Val(My.Settings.纠错率))
        ComboBox_Font.Text = My.Settings.fontName
        Num_FontSize.Value = CDec(My.Settings.fontSize)
        CheckBox_Bold.Checked = My.Settings.fontBolid
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        My.Settings.打印机名称 = ComboBox_Printer.Text
        My.Settings.纸张长度 = CInt(Num_PaperLength.Value)
        My.Settings.纸张宽度 = CInt(Num_PaperWidth.Value)
        My.Settings.二维码上边距 = CInt(Num_QRTop.Value)
        My.Settings.二维码左边距 = CInt(Num_QRLeft.Value)
        My.Settings.字串上边距 = CInt(Num_TextTop.Value)
        My.Settings.字串左边距 = CInt(Num_TextLeft.Value)
        My.Settings.字串行间距 = CInt(Num_LineSpace.Value)
        My.Settings.打印张数 = CInt(Num_Copies.Value)
        My.Settings.二维码大小 = CStr(CInt(Num_QRSize.Value))
        My.Settings.纠错率 = CStr(ComboBox_ECC.SelectedIndex)
        My.Settings.fontName = ComboBox_Font.Text
        My.Settings.fontSize = CSng(Num_FontSize.Value)
        My.Settings.fontBolid = CheckBox_Bold.Checked
        My.Settings.Save()
        ReadPrintConfig()
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Close()
    End Sub

    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            Text = "打印设置"
            Label1.Text = "打印机"
            Label2.Text = "纸张长度"
            Label3.Text = "纸张宽度"
            Label4.Text = "二维码上边距"
            Label5.Text = "二维码左边距"
            Label6.Text = "字串上边距"
            Label7.Text = "字串左边距"
            Label8.Text = "字串行间距"
            Label9.Text = "打印张数"
            Label10.Text = "二维码大小"
            Label11.Text = "纠错率"
            Label12.Text = "字体"
            Label13.Text = "字号"
            CheckBox_Bold.Text = "粗体"
            Btn_OK.Text = "确定"
            Btn_Cancel.Text = "取消"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Text = "列印設置"
            Label1.Text = "印表機"
            Label2.Text = "紙張長度"
            Label3.Text = "紙張寬度"
            Label4.Text = "二維碼上邊距"
            Label5.Text = "二維碼左邊距"
            Label6.Text = "字串上邊距"
            Label7.Text = "字串左邊距"
            Label8.Text = "字串行間距"
            Label9.Text = "列印張數"
            Label10.Text = "二維碼大小"
            Label11.Text = "糾錯率"
            Label12.Text = "字體"
            Label13.Text = "字號"
            CheckBox_Bold.Text = "粗體"
            Btn_OK.Text = "確定"
            Btn_Cancel.Text = "取消"
        Else
            Text = "Print Setup"
            Label1.Text = "Printer"
            Label2.Text = "Paper length"
            Label3.Text = "Paper width"
            Label4.Text = "QR top margin"
            Label5.Text = "QR left margin"
            Label6.Text = "Text top margin"
            Label7.Text = "Text left margin"
            Label8.Text = "Line spacing"
            Label9.Text = "Copies"
            Label10.Text = "QR size"
            Label11.Text = "Error correction"
            Label12.Text = "Font"
            Label13.Text = "Font size"
            CheckBox_Bold.Text = "Bold"
            Btn_OK.Text = "OK"
            Btn_Cancel.Text = "Cancel"
        End If
    End Sub

End Class
