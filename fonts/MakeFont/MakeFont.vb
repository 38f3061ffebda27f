Imports System.Drawing.Text
Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Writes the 12 x 12 glyph files the parts' GetZiku read, 24 bytes per code point:
''' hzk12f.dat from &amp;H3000 (row-major, 2 bytes per row, leftmost pixel in bit 7) and
''' hzk12f-AC00-D7AF.dat from &amp;HAC00 (already in the controller's column order, which GetZiku
''' sends unchanged). Code points the font lacks stay zero; trailing zero glyphs are left off.
''' Usage: mono MakeFont.exe OUTFOLDER [FONTFILE FACEINDEX FAMILY]
''' </summary>
Module MakeFont
    Declare Function FcFreeTypeQuery Lib "libfontconfig.so.1" (file As String, id As Integer, blanks As IntPtr, ByRef count As Integer) As IntPtr
    Declare Function FcPatternGetCharSet Lib "libfontconfig.so.1" (p As IntPtr, obj As String, n As Integer, ByRef cs As IntPtr) As Integer
    Declare Function FcCharSetHasChar Lib "libfontconfig.so.1" (cs As IntPtr, ucs4 As UInteger) As Integer

    Sub Main(args As String())
        Dim outDir = args(0)
        Dim fontFile = If(args.Length > 1, args(1), "/usr/share/fonts/truetype/wqy/wqy-zenhei.ttc")
        Dim faceIndex = If(args.Length > 2, CInt(args(2)), 2)
        Dim family = If(args.Length > 3, args(3), "WenQuanYi Zen Hei Sharp")
        Dim count As Integer, charSet As IntPtr
        ' Pango would draw a missing code point from another font, so coverage comes from the file.
        If FcPatternGetCharSet(FcFreeTypeQuery(fontFile, faceIndex, IntPtr.Zero, count), "charset", 0, charSet) <> 0 Then
            Throw New Exception("no charset in " & fontFile)
        End If
        Dim font As New Font(family, 12.0F, FontStyle.Regular, GraphicsUnit.Pixel)
        Dim mainFile As New List(Of Byte), hangul As New List(Of Byte)
        Using bmp As New Bitmap(12, 12), g = Graphics.FromImage(bmp)
            g.TextRenderingHint = TextRenderingHint.SingleBitPerPixelGridFit
            For code = &H3000 To &HFFFF
                Dim rows(23) As Byte
                If FcCharSetHasChar(charSet, CUInt(code)) <> 0 AndAlso (code < &HD800 OrElse code > &HDFFF) Then
                    g.Clear(Color.White)
                    ' At 12 px the glyphs of this face lie in columns 1-12 and rows 3-14 of the
                    ' drawing origin's cell, so the origin goes to (-1, -3).
                    g.DrawString(ChrW(code), font, Brushes.Black, -1, -3, StringFormat.GenericTypographic)
                    For y = 0 To 11
                        For x = 0 To 11
                            If bmp.GetPixel(x, y).R < 128 Then rows(y * 2 + x \ 8) = rows(y * 2 + x \ 8) Or CByte(&H80 >> (x Mod 8))
                        Next
                    Next
                End If
                mainFile.AddRange(rows)
                If code >= &HAC00 AndAlso code <= &HD7AF Then hangul.AddRange(ToColumns(rows))
            Next
        End Using
        WriteTrimmed(Path.Combine(outDir, "hzk12f.dat"), mainFile)
        WriteTrimmed(Path.Combine(outDir, "hzk12f-AC00-D7AF.dat"), hangul)
    End Sub

    ''' <summary>
    ''' The order GetZiku makes of a row-major glyph: bytes 0-11 are columns 0-11 of rows 0-5
    ''' (row r in bit r + 2), bytes 12-23 columns 0-11 of rows 6-11 (row r in bit r - 6).
    ''' </summary>
    Function ToColumns(rows As Byte()) As Byte()
        Dim cols(23) As Byte
        For y = 0 To 11
            For x = 0 To 11
                If (rows(y * 2 + x \ 8) And (&H80 >> (x Mod 8))) <> 0 Then
                    If y < 6 Then cols(x) = cols(x) Or CByte(1 << (y + 2)) Else cols(12 + x) = cols(12 + x) Or CByte(1 << (y - 6))
                End If
            Next
        Next
        Return cols
    End Function

    Sub WriteTrimmed(file As String, data As List(Of Byte))
        Dim n = data.Count
        Do While n >= 24 AndAlso data.GetRange(n - 24, 24).All(Function(b) b = 0)
            n -= 24
        Loop
        IO.File.WriteAllBytes(file, data.GetRange(0, n).ToArray())
        Console.WriteLine(file & ": " & n & " bytes")
    End Sub
End Module
