' Shows a language file beside a default reference file in a grid, lets the user edit it, saves it
' back as UTF-16 text and queues its strings for writing to a device. Opening clears the grid,
' loads the default file for the current UI language into column 1 and the chosen file into column
' 2. Save and Save as write column 2 one row per line and update LanguagePath, which Save reuses.
' Write copies column 2 into ZiKu_StrList, collects new code points through addUnicode and then
' raises ComCmd.WriteLangString.
Imports System.IO
Imports System.Text
Imports NorleNix.Common
Public Class Frm_WriteLanguage
    Dim FileDir As String
    Dim LanguagePath As String
    ''' <summary>
    ''' Folder under the startup path that holds the *.lang.default reference files.
    ''' </summary>
    Dim modePath$ = "ACC7200"
    ''' <summary>
    ''' Reads a UTF-16 file line by line into the given column and numbers column 0 from 1. The
    ''' reader is opened outside the Try, so a failure to open reaches the caller's handler, and the
    ''' reader is closed in Finally.
    ''' </summary>
    Private Sub FillDataGridView(ByVal filename As String, ByVal ColumnIndex As Integer)
        Dim line As String = ""

        Dim butter(21) As String
        Dim linebuffer As New List(Of String)
        Dim TempStr As String = ""

        Dim Row As Integer = 0
        Dim fileReader As StreamReader
        fileReader = My.Computer.FileSystem.OpenTextFileReader(filename, New UnicodeEncoding)
        Try
            While fileReader.Peek >= 0
                line = fileReader.ReadLine
                ' Rows are only added here. Opening a file empties the grid first, so it ends with
                ' as many rows as the longer of the two files, and the shorter file's column stays
                ' empty past its end.
                If DataGridView1.RowCount <= Row Then
                    DataGridView1.RowCount = Row + 1
                End If
                DataGridView1.Item(ColumnIndex, Row).Value = line.ToString
                DataGridView1.Item(0, Row).Value = Row + 1
                Row = Row + 1
            End While
        Catch ex As Exception
            MsgBox(Info(info_Text.打开文件时出错), MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, Info(info_Text.提示))
        Finally
            fileReader.Close()
        End Try
    End Sub

    Private Sub Frm_WriteLanguage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Appended to the startup path or the current directory to give the file dialogs their
        ' first folder.
        FileDir = "\" & ModName
        ToolStripLabel2.Text = ""
        If Language = _Language.简体中文 Then
            Me.Text = "写入语言包"
            ToolStripButton1.Text = "语言选择"
            ToolStripButton2.Text = "保存"
            ToolStripButton3.Text = "另存为..."
            ToolStripButton4.Text = "写入"
            DataGridView1.Columns.Item(1).HeaderText = "中文"
            DataGridView1.Columns.Item(2).HeaderText = "其他语言"

        ElseIf Language = _Language.繁体中文 Then
            Me.Text = "寫入語言包"
            ToolStripButton1.Text = "語言選擇"
            ToolStripButton2.Text = "保存"
            ToolStripButton3.Text = "另存爲..."
            ToolStripButton4.Text = "寫入"
            DataGridView1.Columns.Item(1).HeaderText = "中文"
            DataGridView1.Columns.Item(2).HeaderText = "其他語言"

        Else
            Me.Text = "Language pack"
            ToolStripButton1.Text = "Language files"
            ToolStripButton2.Text = "Save"
            ToolStripButton3.Text = "Save as..."
            ToolStripButton4.Text = "Download"
            DataGridView1.Columns.Item(1).HeaderText = "English"
            DataGridView1.Columns.Item(2).HeaderText = "Other Language"
            ToolStripLabel2.Width = 350
        End If
        CheckBox1.Focus()
    End Sub
    '将对其他语言的修改保存到本地文件。
    Private Sub SaveOtherChange(ByVal filename As String)
        Dim LanguageString As String = ""
        Dim fileWriter As StreamWriter = Nothing
        Try
            fileWriter = My.Computer.FileSystem.OpenTextFileWriter(filename, False, New UnicodeEncoding)
            Dim k As Integer
            For k = 0 To DataGridView1.RowCount - 1
                ' Len of an empty or Nothing cell is 0, so such rows are written as empty lines
                ' and the line count still matches the row count.
                Dim Len_T As Integer = Len(CStr(DataGridView1(2, k).Value))
                Dim Len_C As Integer = 0
                Dim i As Integer
                For i = 0 To Len_T - 1
                    Dim KnowChar As Char = DataGridView1.Item(2, k).Value.ToString.Substring(i, 1)
                    ' A character costs 2 units when Asc gives a negative value and its code point
                    ' is above 256, otherwise 1. Each line is kept within 22 units.
                    If Asc(KnowChar) < 0 And AscW(KnowChar) > 256 Then
                        Len_C = Len_C + 2
                    Else
                        Len_C = Len_C + 1
                    End If
                    ' Example: 21 one-unit characters reach 21. A following two-unit character
                    ' brings the count to 23, so it is replaced by one space and the rest of the
                    ' cell is dropped. If the count lands exactly on 22, that character is kept
                    ' and the cell ends there.
                    If Len_C < 22 Then
                        LanguageString = LanguageString & KnowChar
                    ElseIf Len_C = 22 Then
                        LanguageString = LanguageString & KnowChar
                        Exit For
                    Else
                        LanguageString = LanguageString & " "
                        Exit For
                    End If
                Next
                ' One line per row in grid order, so line n of the file stays paired with line n
                ' of the default file when it is reopened.
                fileWriter.WriteLine(LanguageString)
                LanguageString = ""
            Next
            
            ' Reached only when every line was written, so a failed save leaves the Save button
            ' pointing at the previous path.
            LanguagePath = filename

        Catch ex As Exception
            MsgBox(Info(info_Text.文件保存失败), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Info(info_Text.提示))
        Finally
            If Not fileWriter Is Nothing Then
                fileWriter.Close()
            End If
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim Version As UInt16 = 0
        Dim Newest_Version As String = ""
        Dim FileNum As Integer
        Dim openFileDlg As New OpenFileDialog
        Dim strFilename As String = ""

        Try
            openFileDlg.Filter = "LanguageName.lang|*.lang"

            openFileDlg.InitialDirectory = Application.StartupPath & FileDir
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If (openFileDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then

            Try

                Dim strDir As String = openFileDlg.FileName
                LanguagePath = strDir
                Dim StartLocal As String = Application.StartupPath

                ' Files inside the startup folder, including the defaults, can only be saved
                ' through Save as. The test is a case-sensitive substring match.
                If LanguagePath.Contains(Application.StartupPath) Then
                    ToolStripButton2.Enabled = False
                Else
                    ToolStripButton2.Enabled = True
                End If

                ' Clearing first matters because FillDataGridView only adds rows. Without it, rows
                ' from an earlier, longer file would stay in the grid.
                DataGridView1.Rows.Clear()
                '将原始的语言文件内容装载到第1列
                If Language = _Language.简体中文 Then
                    FillDataGridView(Application.StartupPath & "\" + modePath + "\Chinese.lang.default", 1)
                ElseIf Language = _Language.繁体中文 Then
                    FillDataGridView(Application.StartupPath & "\" + modePath + "\ChineseTW.lang.default", 1)
                Else
                    FillDataGridView(Application.StartupPath & "\" + modePath + "\English.lang.default", 1)
                End If

                FillDataGridView(strDir, 2)
                ToolStripLabel2.Text = strDir
                ' Takes the file name after the last backslash and removes ".lang". For example,
                ' "C:\x\French.lang" gives "French".
                Column2.HeaderText = openFileDlg.FileName.Substring(openFileDlg.FileName.LastIndexOf("\") + 1).Replace(".lang", "").ToString
                FileClose(FileNum)
            Catch ex As Exception
                MsgBox(Info(info_Text.打开文件时出错), MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, Info(info_Text.提示))
                FileClose(FileNum)
            End Try
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        SaveOtherChange(LanguagePath)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim openFileDlg As New SaveFileDialog
        Dim strFilename As String = ""
        Dim Version As UInt16 = 0
        Dim Newest_Version As String = ""
        Try
            openFileDlg.Filter = "LanguageName.lang|*.lang"
            ' Starts in the current directory, not the startup path used when opening.
            openFileDlg.InitialDirectory = Directory.GetCurrentDirectory() & FileDir
            openFileDlg.OverwritePrompt = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        If (openFileDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then

            SaveOtherChange(openFileDlg.FileName)

            ToolStripLabel2.Text = openFileDlg.FileName
            Column2.HeaderText = openFileDlg.FileName.Substring(openFileDlg.FileName.LastIndexOf("\") + 1).Replace(".lang", "").ToString

            ' Same rule as when opening, so Save stays disabled for files saved into the startup
            ' folder.
            If openFileDlg.FileName.Contains(Application.StartupPath) Then
                ToolStripButton2.Enabled = False
            Else
                ToolStripButton2.Enabled = True
            End If

        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Writing is offered only when USB_Com is True. Otherwise a localized message is shown and
        ' nothing changes.
        If USB_Com = False Then
            If Language = _Language.简体中文 Then
                MsgBox("仅当端口通过USB连接时可用!")
            ElseIf Language = _Language.繁体中文 Then
                MsgBox("僅當端口通過USB連接時可用!")
            Else
                MsgBox("This function is available,only when the ports via the USB connection!")
            End If
        Else


            If MsgBox(Info(info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, Info(info_Text.警告)) = MsgBoxResult.Ok Then
                ' While a previous request is still flagged, the click returns before the lists
                ' are touched.
                If ComCmd.WriteLangString = True Then
                    Exit Sub
                End If

                ' Both lists and the flag are reset before refilling, so they describe only the
                ' current grid contents.
                Unicode_ZiKu_New.Clear()  '清除掉新字符的字库
                ZiKu_StrList.Clear()      '将要添加到ini配置文件中的字符串列表清空
                Flag_WriteNewZiKu = False
                Dim StrRow As Integer

                For StrRow = 0 To (DataGridView1.RowCount - 1)
                    Dim tempStr As String
                    ' Empty cells become "" so ZiKu_StrList keeps one entry per row, in row order.
                    If DataGridView1.Item(2, StrRow).Value Is Nothing Then
                        tempStr = ""
                    Else
                        tempStr = DataGridView1.Item(2, StrRow).Value.ToString
                    End If
                    ZiKu_StrList.Add(tempStr)    '将字符串添加到列表
                    addUnicode(tempStr)         '将新字符的Unicode码添加到列表中
                Next
                ' Raised only after both lists are complete.
                ComCmd.WriteLangString = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Collects code points above 255 that are not in Unicode_Contr_Normal into Unicode_ZiKu_New,
    ''' each code point once. Flag_WriteNewZiKu is set when one of them is also missing from
    ''' Unicode_Contr_ZiKu.
    ''' </summary>
    Private Sub addUnicode(ByVal str As String)
        If str Is Nothing Then Exit Sub
        If str.Length = 0 Then Exit Sub
        ' Trimming after the empty check means leading and trailing spaces are never scanned.
        str = str.Trim
        Dim i As Integer = 0
        For i = 0 To str.Length - 1
            Dim temp As UInt16 = AscW(str.Chars(i))
            If PDFix_Char(temp) Then '如果是乱码则跳过，如果继续添加会导致写入不了
                Continue For
            End If
            ' Example: 'A' (65) is ignored. A code point above 255 that is in neither control list
            ' sets the flag and is added to the new list.
            If (temp > 255) And (Unicode_Contr_Normal.IndexOf(temp) < 0) And (Unicode_Contr_ZiKu.IndexOf(temp) < 0) Then
                Flag_WriteNewZiKu = True
            End If
            ' Unlike the flag test, this one does not look at Unicode_Contr_ZiKu. A character
            ' already in that list is still added here, but without setting the flag.
            If (temp > 255) And (Unicode_Contr_Normal.IndexOf(temp) < 0) And (Unicode_ZiKu_New.IndexOf(temp) < 0) Then '不在控制字符中而且不在新字符列表中
                Unicode_ZiKu_New.Add(temp) '将新字符的Unicode码添加到列表中
            End If
        Next
    End Sub

    Private Sub ToolStripLabel2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripLabel2.MouseEnter
        ' Shows the full path as a tooltip in case the label is too narrow to show all of it.
        ToolStripLabel2.ToolTipText = ToolStripLabel2.Text
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged

    End Sub
End Class
