' Shows controller details polled from shared real-time data, reads and clears the controller's
' event log, exports that log to a fixed-width text file and prints a QR code of the controller's
' 24-hex-digit code. Load subscribes ReadLog and ClearDatagridView to the shared Common_ACC7100
' events. Button1 and Button3 only raise the ComCmd request flags; the grid is filled or emptied
' when those events call back. Timer1 polls the error and request flags to enable the buttons and
' refreshes the labels, TextBox1 and the shared BarCode. Printing builds the QR bitmap into
' qrImage first, so that PrintPage can draw it, while TextBox2 is checked against TextBox1 to
' verify a scanned code.
Imports NorleNix.Common
Imports NorleNix.Mod_QRcode
Imports ThoughtWorks.QRCode.Codec
Imports NorleNix

Public Class Frm_Event
    Dim DicF As Dictionary(Of String, String)
    ''' <summary>
    ''' Holds the QR bitmap between Btn_print_Click, which builds it, and Print_BarCode_PrintPage,
    ''' which draws it; it is only valid once a print has been started.
    ''' </summary>
    Dim qrImage As Bitmap
    Private Sub Frm_Event_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The handlers were added on the shared events in Load and keep a reference to this form,
        ' so without removing them a closed form would still be called when a log is read or
        ' cleared.
        RemoveHandler Common_ACC7100.ReadOverEvent, AddressOf ReadLog
        RemoveHandler Common_ACC7100.Clear_Event, AddressOf ClearDatagridView
    End Sub

    Private Sub Frm_Event_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        DataGridView1.AutoGenerateColumns = False
        ' Only an exact match on "ACC7100-4G" shows Panel2; any other model name hides it.
        If ModName = "ACC7100-4G" Then
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If
        ' Both log buttons start disabled and stay so until the first Timer1 tick works out their
        ' state from the error and request flags.
        Button1.Enabled = False
        Button3.Enabled = False
        Timer1.Enabled = True
        AddHandler Common_ACC7100.ReadOverEvent, AddressOf ReadLog
        AddHandler Common_ACC7100.Clear_Event, AddressOf ClearDatagridView
        Call Linguister()
        '设置语言
    End Sub
#Region "按钮样式"
    Private Sub Multi_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter, Button2.MouseEnter, Button3.MouseEnter
        Dim which_Btn As Button = CType(sender, Button) '得到对象
        which_Btn.BackColor = Color.DarkGoldenrod
    End Sub

    Private Sub Multi_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave, Button2.MouseLeave, Button3.MouseLeave
        Dim which_Btn As Button = CType(sender, Button) '得到对象
        which_Btn.BackColor = Me.BackColor
    End Sub
#End Region

    '导出到文本
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim saveaddr As String
        Dim notr As Integer = 0
        Dim notes As Integer = 0
        Try
            ' A grid with no rows, or whose first cell is blank or empty, has nothing to export;
            ' rows filled by ReadLog always hold the 1-based row number in column 0.
            If DataGridView1.RowCount = 0 OrElse Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then
                MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.没有要保存的内容), MsgBoxStyle.Information, Common_ACC7100.Info(ParaSet_ACC7100.info_Text.提示))
                Exit Sub
            End If

            Dim Save_box As New SaveFileDialog
            If Common.Language = Common._Language.简体中文 Then
                Save_box.Filter = "文本文件(.txt)|*.txt"
            ElseIf Common.Language = Common._Language.繁体中文 Then
                Save_box.Filter = "文本文件(.txt)|*.txt"
            Else
                Save_box.Filter = "File(.txt)|*.txt"
            End If
            If Save_box.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return
            saveaddr = Save_box.FileName
            '------------------------------------------------
            notes = FreeFile()
            FileOpen(notes, saveaddr, OpenMode.Output)
            '---列名
            For notr = 0 To DataGridView1.Columns.Count - 1
                Dim txt As String
                Dim strlen As Integer
                txt = DataGridView1.Columns(notr).HeaderText
                ' Padding is counted in bytes of the system default encoding, so that double-byte
                ' text lines up: with a code page that stores each Chinese character in two bytes,
                ' "日期" has Len 2 and strlen 4, and PadRight(20 - 4 + 2 = 18) adds 16 spaces for 20
                ' bytes in all. Column 0 is 8 bytes wide, column 2 is 30, and every other column
                ' is 20; text already wider comes back unpadded.
                strlen = System.Text.Encoding.Default.GetBytes(txt).Length
                If notr = 0 Then
                    Print(notes, DataGridView1.Columns(notr).HeaderText.PadRight(8 - strlen + Len(txt)))
                ElseIf notr = 2 Then
                    Print(notes, DataGridView1.Columns(notr).HeaderText.PadRight(30 - strlen + Len(txt)))
                Else
                    Print(notes, DataGridView1.Columns(notr).HeaderText.PadRight(20 - strlen + Len(txt)))
                End If
            Next
            ' Print writes no line break of its own, so each header line and data row is ended
            ' here by hand.
            Print(notes, vbCrLf)
            For r As Integer = 0 To DataGridView1.Rows.Count - 1
                For l As Integer = 0 To DataGridView1.Columns.Count - 1
                    Dim txt As String
                    Dim strlen As Integer
                    ' A cell whose Value is Nothing throws here, and the Catch block closes the
                    ' file and shows the exception.
                    txt = DataGridView1.Item(l, r).Value.ToString
                    strlen = System.Text.Encoding.Default.GetBytes(txt).Length
                    If l = 0 Then
                        ' strlen was measured before the two leading spaces were added, and the -2
                        ' takes them back out of Len(txt): for "12", PadRight(8 - 2 + 4 - 2 = 8)
                        ' gives "  12" plus four spaces.
                        txt = "  " & txt
                        Print(notes, txt.PadRight(8 - strlen + Len(txt) - 2))
                    ElseIf l = 2 Then
                        Print(notes, txt.PadRight(30 - strlen + Len(txt)))
                    Else
                        Print(notes, txt.PadRight(20 - strlen + Len(txt)))
                    End If
                Next
                Print(notes, vbCrLf)
            Next
            FileClose(notes)
            ' Resetting notes keeps the Catch block from closing the file a second time.
            notes = 0
            '----------------------------------------------

            MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.保存历史记录成功), MsgBoxStyle.Information, Common_ACC7100.Info(ParaSet_ACC7100.info_Text.提示))
        Catch ex As Exception
            If notes <> 0 Then FileClose(notes)
            MsgBox(ex.ToString, MsgBoxStyle.Information, ModName)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim B, A, C As String
        ' On a communication error both log buttons are disabled. While a read request is pending
        ' only Clear is enabled, while a clear request is pending only Read is enabled, and
        ' otherwise both are.
        If ComData_Err = True Or Com_Err = True Then
            Button1.Enabled = False
            Button3.Enabled = False
        Else
            If ComCmd.ReadEventLog = True Then
                Button1.Enabled = False
                Button3.Enabled = True
            ElseIf ComCmd.ClrEventLog = True Then
                Button1.Enabled = True
                Button3.Enabled = False
            Else
                Button1.Enabled = True
                Button3.Enabled = True
            End If
        End If
        '信息
        If ComData_Err = True Or Com_Err = True Then
            Label13.Text = "- - -"
            Label14.Text = "- - -"
            Label15.Text = "- - -"
            Label16.Text = "- - -"
            TextBox1.Text = ""
            Btn_print.Enabled = False
        Else
            ' A nonzero value in RealTimeData(65) is what shows the model name; until then a
            ' "checking" text is shown, picked by the numeric language value (0, 2 or any other).
            If (Define_ACC7100.RealTimeData(65) > 0) Then
                Label13.Text = ModName
            Else
                Select Case Common.Language
                    Case 0 : Label13.Text = "型号检测中"
                    Case 2 : Label13.Text = "型號檢測中"
                    Case Else : Label13.Text = "Type is Checking "
                End Select
            End If
            ' These registers hold tenths, so a raw value of 23 is shown as "2.3".
            Label14.Text = Format(Define_ACC7100.RealTimeData(66) / 10, "0.0")
            Label15.Text = Format(Define_ACC7100.RealTimeData(67) / 10, "0.0")
            ' Three registers each become two zero-padded digits behind a fixed "20", giving the
            ' form "20YY-MM-DD".
            Label16.Text = "20" & Format(Define_ACC7100.RealTimeData(68), "00") & "-" & Format(Define_ACC7100.RealTimeData(69), "00") & "-" & Format(Define_ACC7100.RealTimeData(70), "00")
            ' Each part joins two registers, higher index first, and each register becomes 4
            ' zero-padded hex digits. For example, 118 = &H1A and 117 = &H2B3C give "001A2B3C".
            ' Right keeps only the last 4 digits, so the three parts always add up to 24
            ' characters, the length TextBox2_TextChanged waits for.
            A = Microsoft.VisualBasic.Right("0000" & Hex(Define_ACC7100.RealTimeData(118)), 4) & Microsoft.VisualBasic.Right("0000" & Hex(Define_ACC7100.RealTimeData(117)), 4)
            B = Microsoft.VisualBasic.Right("0000" & Hex(Define_ACC7100.RealTimeData(120)), 4) & Microsoft.VisualBasic.Right("0000" & Hex(Define_ACC7100.RealTimeData(119)), 4)
            C = Microsoft.VisualBasic.Right("0000" & Hex(Define_ACC7100.RealTimeData(122)), 4) & Microsoft.VisualBasic.Right("0000" & Hex(Define_ACC7100.RealTimeData(121)), 4)
            TextBox1.Text = A & B & C
            ' BarCode is refreshed on every tick, so it always follows the last code shown here.
            BarCode = TextBox1.Text
            Btn_print.Enabled = True
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Common_ACC7100.Info(ParaSet_ACC7100.info_Text.警告)) = MsgBoxResult.Ok Then
            ' Only raises the request flag. The grid is emptied later, when Clear_Event calls
            ' ClearDatagridView.
            ComCmd.ClrEventLog = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView1.RowCount >= 1 Then
            ' Old rows are removed first so that a short new log cannot leave stale rows behind.
            ' WorkNum is set to 6 before the read request flag is raised.
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        End If
        Button1.Enabled = False
        Define_ACC7100.WorkNum = 6
        ComCmd.ReadEventLog = True
    End Sub

    Sub ReadLog()
        ' ReadLog is called through ReadOverEvent. An empty EventRecord leaves the grid as it was,
        ' and otherwise RowCount is resized to exactly one row per record.
        Dim Count As Integer = Define_ACC7100.EventRecord.GetLength(0)
        If Count <= 0 Then Exit Sub
        DataGridView1.RowCount = Count
        For l As Integer = 0 To Count - 1
            ' Column 0 holds a 1-based sequence number, and the other 13 columns follow the record
            ' fields in the same order as the headers set in Linguister.
            DataGridView1(0, l).Value = l + 1
            DataGridView1(1, l).Value = Define_ACC7100.EventRecord(l).EventType
            DataGridView1(2, l).Value = Define_ACC7100.EventRecord(l).EventItem
            DataGridView1(3, l).Value = Define_ACC7100.EventRecord(l).EventDate
            DataGridView1(4, l).Value = Define_ACC7100.EventRecord(l).EventTime
            DataGridView1(5, l).Value = Define_ACC7100.EventRecord(l).Event转速
            DataGridView1(6, l).Value = Define_ACC7100.EventRecord(l).Event水温
            DataGridView1(7, l).Value = Define_ACC7100.EventRecord(l).Event排压
            DataGridView1(8, l).Value = Define_ACC7100.EventRecord(l).Event排温
            DataGridView1(9, l).Value = Define_ACC7100.EventRecord(l).Event油压
            DataGridView1(10, l).Value = Define_ACC7100.EventRecord(l).Event燃油位
            DataGridView1(11, l).Value = Define_ACC7100.EventRecord(l).Event电池
            DataGridView1(12, l).Value = Define_ACC7100.EventRecord(l).Event加载
            DataGridView1(13, l).Value = Define_ACC7100.EventRecord(l).Event报警值
        Next
    End Sub
    Sub ClearDatagridView()
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
    End Sub

    ''' <summary>
    ''' Sets every caption for the current language. The column indices 0 to 13 must stay in step
    ''' with ReadLog and with the export widths, where column 2 is the wide one.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "控制器信息"
            Label1.Text = "控制器型号"
            Label2.Text = "硬件版本"
            Label3.Text = "软件版本"
            Label4.Text = "发布日期"
            GroupBox2.Text = "历史记录"
            Button1.Text = "读记录"
            Button3.Text = "清除记录"
            Button2.Text = "导出到文本"
            Btn_print.Text = "打印"
            Btn_printSet.Text = "打印设置"
            Btn_printSet.Width = 80

            With DataGridView1
                .Columns(0).HeaderText = "序号"
                .Columns(1).HeaderText = "事件类型"
                .Columns(2).HeaderText = "事件项目"
                .Columns(3).HeaderText = "日期"
                .Columns(4).HeaderText = "时间"
                .Columns(5).HeaderText = "转速"
                .Columns(6).HeaderText = "水温"
                .Columns(7).HeaderText = "排气压力"
                .Columns(8).HeaderText = "排气温度"
                .Columns(9).HeaderText = "油压"
                .Columns(10).HeaderText = "燃油位"
                .Columns(11).HeaderText = "电池电压"
                .Columns(12).HeaderText = "加载"
                .Columns(13).HeaderText = "报警值"
            End With
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "控制器信息"
            Label1.Text = "控制器型號"
            Label2.Text = "模塊硬件版本"
            Label3.Text = "模塊軟件版本"
            Label4.Text = "模塊發布日期"
            GroupBox2.Text = "歷史記錄"
            Button1.Text = "讀記錄"
            Button3.Text = "清除記錄"
            Button2.Text = "導出到文本"
            Btn_print.Text = "打印"
            Btn_printSet.Text = "打印設置"
            Btn_printSet.Width = 80

            With DataGridView1
                .Columns(0).HeaderText = "序號"
                .Columns(1).HeaderText = "事件類型"
                .Columns(2).HeaderText = "事件項目"
                .Columns(3).HeaderText = "日期"
                .Columns(4).HeaderText = "時間"
                .Columns(5).HeaderText = "轉速"
                .Columns(6).HeaderText = "水溫"
                .Columns(7).HeaderText = "排氣壓力"
                .Columns(8).HeaderText = "排氣溫度"
                .Columns(9).HeaderText = "油壓"
                .Columns(10).HeaderText = "燃油位"
                .Columns(11).HeaderText = "電池電壓"
                .Columns(12).HeaderText = "加載"
                .Columns(13).HeaderText = "報警值"
            End With
        Else
            GroupBox1.Text = "Module Info"
            Label1.Text = "Model"
            Label2.Text = "Hardware Version"
            Label3.Text = "Software Version"
            Label4.Text = "Issue Date"
            GroupBox2.Text = "Event Log"
            Button1.Text = "Read Log"
            Button3.Text = "Clear"
            Button2.Text = "Export to Txt"
            Btn_print.Text = "Print"
            Btn_printSet.Text = "Print Setup"
            Btn_printSet.Width = 100

            With DataGridView1
                .Columns(0).HeaderText = "No."
                .Columns(1).HeaderText = "Event Type"
                .Columns(2).HeaderText = "Event Item"
                .Columns(3).HeaderText = "Date"
                .Columns(4).HeaderText = "Time"
                .Columns(5).HeaderText = "Speed"
                .Columns(6).HeaderText = "Temp."
                .Columns(7).HeaderText = "Discharge Pressure"
                .Columns(8).HeaderText = "Discharge Temp"
                .Columns(9).HeaderText = "Oil Press"
                .Columns(10).HeaderText = "Fuel Level"
                .Columns(11).HeaderText = "Battery"
                .Columns(12).HeaderText = "Load"
                .Columns(13).HeaderText = "Alarm Value "
            End With
        End If
    End Sub

    '打印设置
    Private Sub Btn_printSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_printSet.Click
        ' Copies the current code to the shared BarCode before the printer settings dialog opens.
        BarCode = TextBox1.Text
        Dim fpara As New Frm_Printer
        fpara.ShowDialog()
        ' ShowDialog is modal, so the form is closed and disposed only after the user leaves it.
        fpara.Close()
        fpara.Dispose()
    End Sub

    Private Sub Btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_print.Click
        ' An empty printer name in PrinterPara blocks printing until a printer has been chosen in
        ' the settings form.
        If PrinterPara.打印机名称 = "" Then
            MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.请选择打印机), MsgBoxStyle.Information, Common_ACC7100.Info(ParaSet_ACC7100.info_Text.提示))
            Exit Sub
        End If
        '生成二维码
        Dim encoder As New QRCodeEncoder
        encoder.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE
        ' Each QR module is drawn 2 pixels wide, and the error-correction level comes from the
        ' saved printer settings.
        encoder.QRCodeScale = 2
        encoder.QRCodeVersion = 0
        encoder.QRCodeErrorCorrect = CInt(PrinterPara.纠错率)
        encoder.QRCodeBackgroundColor = Color.White
        encoder.QRCodeForegroundColor = Color.Black
        ' The bitmap is built before Print is called, because PrintPage reads it from qrImage.
        qrImage = encoder.Encode(TextBox1.Text)
        '打印
        Print_BarCode.PrinterSettings.DefaultPageSettings.PrinterSettings.PrinterName = PrinterPara.打印机名称
        ' The paper size comes from the saved width and height, which PaperSize takes in
        ' hundredths of an inch.
        Dim Printpapper As New System.Drawing.Printing.PaperSize("p", PrinterPara.纸张宽度, PrinterPara.纸张高度)
        Print_BarCode.DefaultPageSettings.PaperSize = Printpapper
        Print_BarCode.PrinterSettings.Copies = PrinterPara.打印张数
        ' Print raises PrintPage, which hands the stored bitmap and the text of TextBox1 to
        ' PrinterBarCode.
        Print_BarCode.Print()
    End Sub
    Private Sub Print_BarCode_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Print_BarCode.PrintPage
        PrinterBarCode(qrImage, TextBox1.Text, e)
    End Sub

    Private Sub TextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        TextBox2.SelectAll()
    End Sub
    Private Sub TextBox2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        TextBox2.SelectAll()
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' A full 24-character entry is selected so that the next scan replaces it instead of
        ' adding to it.
        If TextBox2.Text.Length >= 24 Then TextBox2.SelectAll()
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = Color.White
                PictureBox6.Visible = True
            Else
                PictureBox6.Visible = False
                TextBox2.BackColor = Color.Red
                ' The mismatch warning appears only once the full 24 characters are in, so partial
                ' typing just turns the box red.
                If TextBox2.Text.Length >= 24 Then MsgBox(Common_ACC7100.Info(ParaSet_ACC7100.info_Text.检验失败), MsgBoxStyle.Critical, Common_ACC7100.Info(ParaSet_ACC7100.info_Text.警告))
            End If
        Else
            PictureBox6.Visible = False
            TextBox2.BackColor = Color.White
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Repeats the comparison when Timer1 changes TextBox1, but gives no warning, so a changed
        ' controller code only clears the match mark.
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = Color.White
                PictureBox6.Visible = True
            Else
                PictureBox6.Visible = False
                TextBox2.BackColor = Color.Red
            End If
        Else
            PictureBox6.Visible = False
            TextBox2.BackColor = Color.White
        End If
    End Sub
End Class
