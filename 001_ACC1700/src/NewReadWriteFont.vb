''' <summary>
''' Keeps an added-character font on a device in step with the host, using public module fields
''' shared with the rest of the program. ReadUnicode reads a common character list and an
''' added-character block from fixed addresses into these fields, then checkNewFont compares the
''' device's glyph bytes with ones built by GetZiku. NewZK_Write clears the glyph area, writes the
''' glyphs and then the code list, retrying each stage up to three times, and its Finally block
''' rereads everything through ReadUnicode. monitorCheck, beforeWrite, writeFont and writeLanguage
''' are flag-driven entry points that set or consume NewReWriteZK and the restore flags.
''' </summary>
Module NewReadWriteFont
    Public CommonNum As Integer
    ''' <summary>
    ''' Count of added characters, taken from word 1 of the block at AddFontAddr; set to 0 whenever
    ''' that block is rejected.
    ''' </summary>
    Public AddFontUum As Integer
    ''' <summary>
    ''' Capacity from word 3 of the same block; beforeWrite and writeLanguage compare
    ''' Len(AddFontStr) against it.
    ''' </summary>
    Public AddFontUumMax As Integer
    ''' <summary>
    ''' The word here holds the count, and the characters follow from CommonAddr + 1.
    ''' </summary>
    Public CommonAddr As ULong = 15000
    Public AddFontAddr As ULong = 20000
    Public CommonStr As String
    Public AddFontStr As String
    Public CommonUcode As String
    ''' <summary>
    ''' Four uppercase hex digits per added character, in the same order as AddFontStr.
    ''' </summary>
    Public AddFontUcode As String
    Public NewRestore_ZK As Boolean
    ''' <summary>
    ''' True means the device glyphs are known to differ from the expected ones; beforeWrite refuses
    ''' while it is set.
    ''' </summary>
    Public NewReWriteZK As Boolean
    Public NewRestore_BZZK As Boolean
    Public NewLangString_WriteZk As Boolean
    Public zkFlag As Boolean
    ''' <summary>
    ''' Hex glyph string built by WriteFlashZK_New; writeFont treats it being empty as nothing to
    ''' write.
    ''' </summary>
    Public NewByteNum As String = ""
    ''' <summary>
    ''' CheckZK steps 24 per character from this base and reads 48 per character.
    ''' </summary>
    Public Chinese_Addr As ULong = &H803C800
    Public ModAddr As UShort = 0
    ''' <summary>
    ''' CheckZK compares this list byte for byte against bzzkList, which holds the expected glyph
    ''' bytes, and clears both first.
    ''' </summary>
    Public readzkList As New List(Of Byte)
    Public bzzkList As New List(Of Byte)
    ''' <summary>
    ''' Steps run in order: common list, then added block, then glyph check, and any failure returns
    ''' False. A count of zero leaves CommonStr with its previous value.
    ''' </summary>
    Public Function ReadUnicode() As Boolean
        Dim i As Integer
        If (Not ReadWriteData(ModAddr, 3, CommonAddr, 1, 0)) Then Return False
        If (InData(0) > 0) Then
            CommonNum = InData(0)
            If (Not ReadWriteData(ModAddr, 3, CommonAddr + 1, CommonNum, 0)) Then Return False
            CommonStr = ""
            For i = 0 To CommonNum - 1
                ' Each word becomes one UTF-16 character through ChrW.
                CommonStr = CommonStr & ChrW(InData(i))
            Next
        End If
        If (Not readAddFont()) Then Return False
        If (Not checkNewFont()) Then Return False
        Return True
    End Function
    Public Function readAddFont() As Boolean
        If (Not ReadWriteData(ModAddr, 3, AddFontAddr, 4, 0)) Then Return False
        ' A count above the capacity is rejected: fields are cleared and False makes ReadUnicode
        ' fail too.
        If InData(1) > InData(3) Then
            AddFontUum = 0
            AddFontStr = ""
            AddFontUcode = ""
            Return False
        End If
        AddFontUum = InData(1)
        AddFontUumMax = InData(3)
        AddFontStr = ""
        AddFontUcode = ""
        If (AddFontUum > 0) Then
            Dim item As String
            If (Not ReadWriteData(ModAddr, 3, AddFontAddr + 4, AddFontUum, 0)) Then Return False
            Dim FFFFFlag As Boolean
            Dim ZeroFlag As Boolean
            Dim i As Integer
            For i = 0 To AddFontUum - 1
                ' ZeroFlag is set once any code is non-zero and FFFFFlag once any is not 65535, so
                ' a list made wholly of 0 or wholly of 65535 is rejected below.
                If (Not (InData(i) = 0)) Then ZeroFlag = True
                If (Not (InData(i) = 65535)) Then FFFFFlag = True
                ' Adding 65536 forces five hex digits, and the first is dropped: 0x41 gives 65601,
                ' Hex "10041", item "0041".
                item = Mid(Hex(InData(i) + 65536), 2, 4)
                AddFontUcode = AddFontUcode & item
                AddFontStr = AddFontStr & ChrW(InData(i))
            Next
            ' On rejection AddFontUumMax still keeps the header value read above.
            If (Not ZeroFlag) Or (Not FFFFFlag) Then
                AddFontUum = 0
                AddFontStr = ""
                AddFontUcode = ""
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' CheckZK returns 1 for a match, 0 for a failed read (which fails this call) and 2 for a
    ''' mismatch, which prompts the user. Cancel leaves NewReWriteZK True. A rewrite ends in
    ''' ReadUnicode, which calls this method again, so a fresh comparison follows.
    ''' </summary>
    Public Function checkNewFont() As Boolean
        If (AddFontUum > 0) Then
            Dim result As Integer
            result = CheckZK()
            If result = 1 Then
                NewReWriteZK = False
            ElseIf result = 0 Then
                Return False
            Else
                Dim r As MsgBoxResult
                r = MsgBox(Info(ParaSet_ACC1700.info_Text.字库不正确是否重写字库), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, Info(ParaSet_ACC1700.info_Text.提示))
                If (r = MsgBoxResult.Ok) Then
                    If (NewZK_Write) Then
                        NewReWriteZK = False
                        MsgBox(Info(ParaSet_ACC1700.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
                    Else
                        NewReWriteZK = True
                        MsgBox(Info(ParaSet_ACC1700.info_Text.写字库失败), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
                    End If
                ElseIf (r = MsgBoxResult.Cancel) Then
                    NewReWriteZK = True
                End If
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' At most the last five characters are checked. With 8 characters the read starts at
    ''' Chinese_Addr + 72 and covers 240, matching the glyphs built for characters 4 to 8.
    ''' </summary>
    Public Function CheckZK() As Integer
        readzkList.Clear()
        bzzkList.Clear()
        Dim str As String = ""
        Dim NewStr As String
        Dim i As Integer
        If AddFontUum < 5 Then
            For i = 1 To AddFontUum
                str = str & GetZiku(AscW(Mid(AddFontStr, i, 1)))
            Next
            ' GetZiku output is parsed as two hex digits per byte.
            For i = 1 To Len(str) / 2
                bzzkList.Add(CByte("&H" & Mid(str, (i - 1) * 2 + 1, 2)))
            Next
            If Not ReadWriteZiKu(ModAddr, 11, Chinese_Addr, AddFontUum * 24 * 2, "0") Then Return 0
        Else
            NewStr = Right(AddFontStr, 5)
            For i = 1 To 5
                str = str & GetZiku(AscW(Mid(NewStr, i, 1)))
            Next
            For i = 1 To Len(str) / 2
                bzzkList.Add(CByte("&H" & Mid(str, (i - 1) * 2 + 1, 2)))
            Next
            If Not ReadWriteZiKu(ModAddr, 11, Chinese_Addr + (AddFontUum - 5) * 24, 5 * 24 * 2, "0") Then Return 0
        End If
        ' A length difference counts as a mismatch, the same as a differing byte.
        If (readzkList.Count <> bzzkList.Count) Then Return 2
        For i = 0 To bzzkList.Count - 1
            If (bzzkList(i) <> readzkList(i)) Then Return 2
        Next
        Return 1
    End Function
    ''' <summary>
    ''' Returns True without device access when there are no added characters, though the Finally
    ''' block still calls ReadUnicode. Clear and glyph write are retried together up to three times,
    ''' and the code list is written only after the glyphs succeed. Any exception yields False.
    ''' </summary>
    Public Function NewZK_Write() As Boolean
        Dim i As Integer
        Try
            Dim flag As Boolean
            flag = False
            If Len(AddFontStr) = 0 Then Return True
            For i = 0 To 2
                If ClrFlashZK_New() Then
                    If WriteFlashZK_New() Then
                        flag = True
                        Exit For
                    End If
                End If
            Next
            If flag Then
                flag = False
                For i = 0 To 2
                    If WriteUcode_New() Then
                        flag = True
                        Exit For
                    End If
                Next
                Return flag
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        Finally
            ReadUnicode()
        End Try
    End Function
    Public Function ClrFlashZK_New() As Boolean
        Dim i As Integer
        ' The length-1 calls below hit the base, +2048, +4096 and +6144.
        If Not ReadWriteZiKu(ModAddr, 9, Chinese_Addr, 0, "0") Then Return False
        For i = 0 To 3
            If (Not ReadWriteZiKu(ModAddr, 9, Chinese_Addr + 2048 * i, 1, "0")) Then Return False
        Next
        Return True
    End Function
    Public Function WriteFlashZK_New() As Boolean
        Dim UUM As UShort
        Dim DS As UShort
        NewByteNum = ""
        For UUM = 1 To Len(AddFontStr)
            DS = AscW(Mid(AddFontStr, UUM, 1))
            NewByteNum = NewByteNum & GetZiku(DS)
        Next
        ' The length passed is that of the hex string, two characters per byte.
        If (Not ReadWriteZiKu(ModAddr, 10, Chinese_Addr, Len(NewByteNum), NewByteNum)) Then Return False
        If Not ReadWriteZiKu(ModAddr, 9, Chinese_Addr, 2, "0") Then Return False
        Return True
    End Function
    Public Function WriteUcode_New() As Boolean
        ' Passes the character count with mode 6 at AddFontAddr + 1, the word readAddFont reads as
        ' the count.
        If (Not ReadWriteZiKu(ModAddr, 10, AddFontAddr + 8, Len(AddFontUcode), AddFontUcode)) Then Return False
        If (Not ReadWriteData(ModAddr, 6, AddFontAddr + 1, Len(AddFontStr), 0)) Then Return False
        Return True
    End Function
    Public Sub monitorCheck()
        ' Each flag is cleared before acting, so a request runs once even if it fails.
        If (NewRestore_ZK) Then
            NewRestore_ZK = False
            If (NewZK_Write()) Then
                MsgBox(Info(ParaSet_ACC1700.info_Text.恢复成功), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
            Else
                MsgBox(Info(ParaSet_ACC1700.info_Text.恢复失败), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
            End If
        End If
        If NewRestore_BZZK Then
            NewRestore_BZZK = False
            ' The glyph clear below still runs after this failure, so two messages can appear.
            If Not ReadWriteData(ModAddr, 6, AddFontAddr + 1, 0, 0) Then
                MsgBox(Info(ParaSet_ACC1700.info_Text.恢复失败), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))

            End If

            If (ClrFlashZK_New()) Then
                MsgBox(Info(ParaSet_ACC1700.info_Text.恢复成功), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
            Else
                MsgBox(Info(ParaSet_ACC1700.info_Text.恢复失败), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
            End If
            ReadUnicode()
        End If
    End Sub
    ''' <summary>
    ''' No return type is declared, so the Boolean results come back as Object. True only when no
    ''' rewrite is pending and the count fits the capacity. Over the limit, ClearZK is offered but
    ''' False is returned either way.
    ''' </summary>
    Public Function beforeWrite()
        If (NewReWriteZK) Then
            MsgBox(Info(ParaSet_ACC1700.info_Text.用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替), MsgBoxStyle.Critical)
            Return False
        Else
            '字符超限
            If (Len(AddFontStr) > AddFontUumMax) Then
                '字库全部清空，但不再写入
                If ClearZK() Then
                Else
                    Return False
                End If
                Return False
            Else
                Return True
            End If
        End If
    End Function
    ''' <summary>
    ''' Cancel skips straight to ReadUnicode. False comes only from a failed count reset or a failed
    ''' reread; a failed glyph clear still ends by rereading.
    ''' </summary>
    Public Function ClearZK() As Boolean
        Dim i As Integer
        Dim r As MsgBoxResult
        Dim flag As Boolean
        r = MsgBox(Info(ParaSet_ACC1700.info_Text.字库超限), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, Info(ParaSet_ACC1700.info_Text.提示))
        If (r = MsgBoxResult.Ok) Then
            If (Not ReadWriteData(ModAddr, 6, AddFontAddr + 1, 0, 0)) Then
                MsgBox(Info(ParaSet_ACC1700.info_Text.清空字库失败), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
                Return False
            End If
            flag = False
            For i = 0 To 2
                If (ClrFlashZK_New()) Then
                    flag = True
                    Exit For
                End If
            Next
            If (Not flag) Then
                MsgBox(Info(ParaSet_ACC1700.info_Text.清空字库失败), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
            Else
                MsgBox(Info(ParaSet_ACC1700.info_Text.清空字库成功), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
            End If
        End If
        If Not ReadUnicode() Then Return False
        Return True
    End Function
    Public Sub writeFont()
        ' Nothing to write and no rewrite pending means there is nothing to do.
        If Len(NewByteNum) = 0 And Not NewReWriteZK Then Exit Sub
        If Not NewZK_Write() Then
            NewReWriteZK = True
            MsgBox(Info(ParaSet_ACC1700.info_Text.写字库失败), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
        End If

    End Sub
    ''' <summary>
    ''' ClearZK's result is ignored and NewZK_Write runs anyway. The completion message appears in
    ''' every case, even after a failure message.
    ''' </summary>
    Public Sub writeLanguage()
        If NewLangString_WriteZk Then
            If (Len(AddFontStr) > AddFontUumMax) Then
                If Not ClearZK() Then

                End If
            End If
            If Not NewZK_Write() Then
                MsgBox(Info(ParaSet_ACC1700.info_Text.写字库失败), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
            End If
        End If
        MsgBox(Info(ParaSet_ACC1700.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_ACC1700.info_Text.提示))
    End Sub
End Module
