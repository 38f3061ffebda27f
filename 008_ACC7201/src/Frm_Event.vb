' Shows the controller's event log in a grid, exports it to a fixed-width text file, displays
' controller model and version details, and prints a QR code of TextBox1's text. Read and Clear
' only set flags on ComCmd. The grid is filled or emptied when Common_ACC7200 raises ReadOverEvent
' or Clear_Event. Those handlers are attached in Load and detached in FormClosed. Timer1 polls the
' communication flags to enable buttons and refresh the info labels. Printing encodes the QR image
' first, and the PrintPage handler then draws it.
Imports System.Drawing.Printing
Imports ThoughtWorks.QRCode.Codec
Imports NorleNix
Imports NorleNix.Common

Public Class Frm_Event

    Private DicF As Dictionary(Of String, String)
    ''' <summary>
    ''' QR bitmap built in Btn_print_Click and drawn by the PrintPage handler; the previous bitmap
    ''' is disposed before each re-encode.
    ''' </summary>
    Dim image As Bitmap

    ''' <summary>
    ''' The events are reached through the type name, so they outlive this form; without removal a
    ''' closed form would still be called to fill or clear its grid.
    ''' </summary>
    Private Sub Frm_Event_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_ACC7200.ReadOverEvent, AddressOf Me.ReadLog
        RemoveHandler Common_ACC7200.Clear_Event, AddressOf Me.ClearDatagridView
    End Sub

    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Columns come from the designer, so the fixed indices 0 to 12 used in ReadLog, Linguister
        ' and the export stay valid.
        DataGridView1.AutoGenerateColumns = False

        ' The extra panel appears only for the "ACC7100-4G" model name.
        If ModName = "ACC7100-4G" Then
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If


        ' Read and Clear start disabled; the first Timer1 tick sets their real state from the
        ' communication flags.
        Button1.Enabled = False
        Button3.Enabled = False
        Timer1.Enabled = True

        ' Paired with the RemoveHandler calls in FormClosed; adding them again without removal
        ' would run each handler twice.
        AddHandler Common_ACC7200.ReadOverEvent, AddressOf Me.ReadLog
        AddHandler Common_ACC7200.Clear_Event, AddressOf Me.ClearDatagridView
        Call Linguister()

    End Sub

    ''' <summary>
    ''' Hover highlight shared by the three buttons; MouseLeave restores the form's background
    ''' colour.
    ''' </summary>
    Private Sub Multi_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseEnter, Button2.MouseEnter, Button3.MouseEnter
        Dim sButobj As Button
        sButobj = CType(sender, Button)
        sButobj.BackColor = Color.DarkGoldenrod
    End Sub
    Private Sub Multi_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave, Button2.MouseLeave, Button3.MouseLeave
        Dim sButobj As Button
        sButobj = CType(sender, Button)
        sButobj.BackColor = Me.BackColor
    End Sub

    ''' <summary>
    ''' Writes the grid as space-padded text columns: column 0 is 8 wide, column 2 is 30 wide, and
    ''' all others are 20.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sFileName As String = ""
        Dim nFileNum As Integer = 0
        Dim n序号 As Integer
        Dim nCx As Integer
        Try

            ' A blank first cell in row 0 is treated as nothing to save.
            If Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then
                MsgBox(Info(ParaSet_ACC7200.info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))
                Exit Sub
            End If

            Dim sfd As New SaveFileDialog
            If Common.Language = Common._Language.简体中文 Then
                sfd.Filter = "文本文件(.txt)|*.txt"
            ElseIf Common.Language = Common._Language.繁体中文 Then
                sfd.Filter = "文本文件(.txt)|*.txt"
            Else
                sfd.Filter = "File(.txt)|*.txt"
            End If
            If sfd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            sFileName = sfd.FileName

            ' Legacy VB file I/O; OpenMode.Output replaces any existing file of the chosen name.
            nFileNum = FreeFile()
            FileOpen(nFileNum, sFileName, OpenMode.Output)

            ' Width is counted in bytes of the system default encoding, so double-byte text lines
            ' up. For example, a two-character header taking 4 bytes in a double-byte code page
            ' gets PadRight(20 - 4 + 2 = 18), giving 2 characters plus 16 spaces, or 20 bytes.
            For nCx = 0 To DataGridView1.Columns.Count - 1   '写入表头
                Dim sStr11 As String = DataGridView1.Columns(nCx).HeaderText
                n序号 = System.Text.Encoding.Default.GetBytes(sStr11).Length
                If nCx = 0 Then
                    Print(nFileNum, DataGridView1.Columns(nCx).HeaderText.PadRight(8 - n序号 + Len(sStr11)))
                ElseIf nCx = 2 Then
                    Print(nFileNum, DataGridView1.Columns(nCx).HeaderText.PadRight(30 - n序号 + Len(sStr11)))
                Else
                    Print(nFileNum, DataGridView1.Columns(nCx).HeaderText.PadRight(20 - n序号 + Len(sStr11)))
                End If
            Next
            ' Print writes no line ending by itself, so each row is ended explicitly.
            Print(nFileNum, vbCrLf)

            For nCx = 0 To DataGridView1.Rows.Count - 1
                For n序号 = 0 To DataGridView1.Columns.Count - 1
                    ' Convert.ToString turns an empty cell (Nothing) into "", which pads like any
                    ' other value.
                    Dim sStr As String = Convert.ToString(DataGridView1(n序号, nCx).Value)
                    Dim nStr As Integer = System.Text.Encoding.Default.GetBytes(sStr).Length
                    If n序号 = 0 Then
                        ' nStr was measured before the two spaces were added, so the -2 cancels
                        ' them. For "12": nStr = 2, sStr = "  12", PadRight(8 - 2 + 4 - 2 = 8),
                        ' giving 8 bytes, the same as the header.
                        sStr = "  " & sStr
                        Print(nFileNum, sStr.PadRight(8 - nStr + Len(sStr) - 2))
                    ElseIf n序号 = 2 Then
                        Print(nFileNum, sStr.PadRight(30 - nStr + Len(sStr)))
                    Else
                        Print(nFileNum, sStr.PadRight(20 - nStr + Len(sStr)))
                    End If
                Next
                Print(nFileNum, vbCrLf)
            Next
            FileClose(nFileNum)

            MsgBox(Info(ParaSet_ACC7200.info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))

        Catch ex As Exception
            ' nFileNum is nonzero only after FreeFile, so the file is closed only if it was
            ' opened.
            If nFileNum <> 0 Then FileClose(nFileNum)
            MsgBox(ex.ToString, MsgBoxStyle.Information, ModName)
        End Try

    End Sub

    ''' <summary>
    ''' Button rules: a communication error disables both. While a read runs, Read is off and Clear
    ''' is on. While a clear runs, Clear is off and Read is on. When idle, both are on.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Common.ComData_Err Or Common.Com_Err Then
            Button1.Enabled = False
            Button3.Enabled = False
        ElseIf Common.ComCmd.ReadEventLog = True Then
            Button1.Enabled = False
            Button3.Enabled = True
        ElseIf Common.ComCmd.ClrEventLog = True Then
            Button1.Enabled = True
            Button3.Enabled = False
        Else
            Button1.Enabled = True
            Button3.Enabled = True
        End If
        ' On a communication error, the info labels show dashes, TextBox1 is emptied and printing
        ' is blocked.
        If Common.ComData_Err Or Common.Com_Err Then
            Label13.Text = "- - -"
            Label14.Text = "- - -"
            Label15.Text = "- - -"
            Label16.Text = "- - -"
            TextBox1.Text = ""
            Btn_print.Enabled = False
        Else
            Btn_print.Enabled = True
            ' A value above zero in RealTimeData(65) shows ModName; otherwise a "checking" message
            ' appears in the current language.
            If RealTimeData(65) > 0 Then
                Label13.Text = ModName
            Else
                If Common.Language = Common._Language.简体中文 Then
                    Label13.Text = "型号检测中"
                ElseIf Common.Language = Common._Language.繁体中文 Then
                    Label13.Text = "型號檢測中"
                Else
                    Label13.Text = "Type is Checking "
                End If

            End If

            ' Versions are stored in tenths, so a raw 12 displays as "1.2".
            Label14.Text = Format(RealTimeData(66) / 10, "0.0")       '硬件版本
            Label15.Text = Format(RealTimeData(67) / 10, "0.0")       '软件版本

            ' Year, month and day each come as a two-digit value; "20" is prefixed to the year and
            ' each part is zero-padded.
            Label16.Text = "20" & Format(RealTimeData(68), "00") & "-" & Format(RealTimeData(69), "00") & "-" & Format(RealTimeData(70), "00")   '发布日期
        End If

    End Sub

    ''' <summary>
    ''' Only raises the clear request after confirmation; the grid itself is emptied when
    ''' Clear_Event calls ClearDatagridView.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MsgBox(Info(ParaSet_ACC7200.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel + MsgBoxStyle.Critical, Info(ParaSet_ACC7200.info_Text.警告)) <> MsgBoxResult.Ok Then Exit Sub
        ComCmd.ClrEventLog = True
    End Sub

    ''' <summary>
    ''' Old rows are removed first so a new read never mixes with earlier results.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView1.RowCount >= 1 Then
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        End If

        Button1.Enabled = False
        ' WorkNum is set together with the ReadEventLog flag.
        WorkNum = 6
        ComCmd.ReadEventLog = True

    End Sub

    ''' <summary>
    ''' Handler for ReadOverEvent. It sizes the grid to the number of EventRecord entries and copies
    ''' one record per row, numbering rows from 1. An empty array returns early and leaves the grid
    ''' as it was.
    ''' </summary>
    Public Sub ReadLog()
        Dim nRow As Integer
        Dim n序号 As Integer

        nRow = EventRecord.GetLength(0)
        If nRow <= 0 Then Exit Sub
        DataGridView1.RowCount = nRow
        For n序号 = 0 To nRow - 1
            ' Column 0 holds a running number, not a value from the record.
            DataGridView1(0, n序号).Value = n序号 + 1
            DataGridView1(1, n序号).Value = EventRecord(n序号).EventType
            DataGridView1(2, n序号).Value = EventRecord(n序号).EventItem
            DataGridView1(3, n序号).Value = EventRecord(n序号).EventDate
            DataGridView1(4, n序号).Value = EventRecord(n序号).EventTime
            DataGridView1(5, n序号).Value = EventRecord(n序号).Event转速
            DataGridView1(6, n序号).Value = EventRecord(n序号).Event水温
            DataGridView1(7, n序号).Value = EventRecord(n序号).Event排压
            DataGridView1(8, n序号).Value = EventRecord(n序号).Event排温
            DataGridView1(9, n序号).Value = EventRecord(n序号).Event油压
            DataGridView1(10, n序号).Value = EventRecord(n序号).Event燃油位
            DataGridView1(11, n序号).Value = EventRecord(n序号).Event电池
            DataGridView1(12, n序号).Value = EventRecord(n序号).Event加载

        Next
    End Sub

    ''' <summary>
    ''' Handler for Clear_Event; also safe to call when the grid is already empty.
    ''' </summary>
    Public Sub ClearDatagridView()
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
    End Sub

    ''' <summary>
    ''' Sets every caption for Common.Language. Any language other than the two Chinese ones gets
    ''' English text. Column header order must match the fields written in ReadLog.
    ''' </summary>
    Private Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            Me.GroupBox1.Text = "控制器信息"
            Me.Label1.Text = "控制器型号"
            Me.Label2.Text = "硬件版本"
            Me.Label3.Text = "软件版本"
            Me.Label4.Text = "发布日期"
            Me.GroupBox2.Text = "操作记录"

            Me.Button1.Text = "读记录"
            Me.Button3.Text = "清除记录"
            Me.Button2.Text = "导出到文本"
            Me.Btn_print.Text = "打印"
            Me.Btn_printSet.Text = "打印设置"
            Me.Btn_printSet.Width = 80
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
            End With
        ElseIf Common.Language = Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "控制器信息"
            Me.Label1.Text = "控制器型號"
            Me.Label2.Text = "模塊硬件版本"
            Me.Label3.Text = "模塊軟件版本"
            Me.Label4.Text = "模塊發布日期"
            Me.GroupBox2.Text = "操作記錄"

            Me.Button1.Text = "讀記錄"
            Me.Button3.Text = "清除記錄"
            Me.Button2.Text = "導出到文本"
            Me.Btn_print.Text = "打印"
            Me.Btn_printSet.Text = "打印設置"
            Me.Btn_printSet.Width = 80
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
            End With
        Else
            Me.GroupBox1.Text = "Module Info"
            Me.Label1.Text = "Model"
            Me.Label2.Text = "Hardware Version"
            Me.Label3.Text = "Software Version"
            Me.Label4.Text = "Issue Date"
            Me.GroupBox2.Text = "Operate Log"

            Me.Button1.Text = "Read Log"
            Me.Button3.Text = "Clear"
            Me.Button2.Text = "Export to Txt"
            Me.Btn_print.Text = "Print"
            Me.Btn_printSet.Text = "Print Setup"
            ' Wider than the Chinese layout's 80 to fit the longer English caption.
            Me.Btn_printSet.Width = 100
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
            End With
        End If
    End Sub

    ''' <summary>
    ''' BarCode is set from TextBox1 before the modal printer dialog opens; the form is disposed
    ''' once ShowDialog returns.
    ''' </summary>
    Private Sub Btn_printSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_printSet.Click
        BarCode = TextBox1.Text
        Dim frm As New Frm_Printer
        frm.ShowDialog()
        frm.Close()
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' With no printer name configured, it stops before encoding or printing.
    ''' </summary>
    Private Sub Btn_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_print.Click
        If PrinterPara.打印机名称 = "" Then
            MsgBox(Info(ParaSet_ACC7200.info_Text.请选择打印机), MsgBoxStyle.Information, Info(ParaSet_ACC7200.info_Text.提示))
            Return
        End If

        Dim qrEncoder As QRCodeEncoder = New QRCodeEncoder()
        qrEncoder.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE
        ' Each QR module is drawn 2 pixels wide.
        qrEncoder.QRCodeScale = 2
        qrEncoder.QRCodeVersion = 0
        ' The error-correction level comes from the printer settings chosen in Frm_Printer.
        qrEncoder.QRCodeErrorCorrect = PrinterPara.纠错率
        qrEncoder.QRCodeBackgroundColor = Color.White
        qrEncoder.QRCodeForegroundColor = Color.Black
        If image IsNot Nothing Then image.Dispose()
        image = qrEncoder.Encode(TextBox1.Text)

        Print_BarCode.PrinterSettings.DefaultPageSettings.PrinterSettings.PrinterName = PrinterPara.打印机名称
        ' PaperSize width and height are in hundredths of an inch.
        Dim ps As New PaperSize("p", PrinterPara.纸张宽度, PrinterPara.纸张高度)
        Print_BarCode.DefaultPageSettings.PaperSize = ps          ' 设置纸张大小
        ' Copies comes from the saved printer settings.
        Print_BarCode.PrinterSettings.Copies = PrinterPara.打印张数       ' 设置要打几份

        ' Print raises PrintPage, which draws the bitmap encoded just above.
        Print_BarCode.Print()
    End Sub

    ''' <summary>
    ''' Draws the current QR image and the TextBox1 text on each page.
    ''' </summary>
    Private Sub Print_BarCode_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Print_BarCode.PrintPage
        PrinterBarCode(image, TextBox1.Text, e)
    End Sub

    ''' <summary>
    ''' Selecting everything on click and focus lets a new scan or entry replace the old value.
    ''' </summary>
    Private Sub TextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        TextBox2.SelectAll()
    End Sub

    Private Sub TextBox2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.GotFocus
        TextBox2.SelectAll()
    End Sub

    ''' <summary>
    ''' Verification field. At 24 characters the text is selected so the next entry overwrites it. A
    ''' match with TextBox1 shows PictureBox6 on white. A mismatch turns the field red, and the
    ''' failure message appears only once 24 or more characters are present, so partial typing
    ''' raises no alert.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If TextBox2.Text.Length >= 24 Then TextBox2.SelectAll()

        If TextBox1.Text <> "" And TextBox2.Text <> "" Then

            If TextBox1.Text = TextBox2.Text Then
                TextBox2.BackColor = Color.White
                PictureBox6.Visible = True

            Else
                PictureBox6.Visible = False
                TextBox2.BackColor = Color.Red
                If TextBox2.Text.Length >= 24 Then
                    MsgBox(Info(ParaSet_ACC7200.info_Text.检验失败), MsgBoxStyle.Critical, Info(ParaSet_ACC7200.info_Text.警告))
                End If
            End If
        Else
            ' If either box is empty, the check is neutral: no tick mark and a white background.
            PictureBox6.Visible = False
            TextBox2.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Repeats the comparison when TextBox1 changes, for example when it is cleared on a
    ''' communication error, but never shows the failure message.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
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
