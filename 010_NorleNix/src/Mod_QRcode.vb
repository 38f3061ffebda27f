' Loads print layout values from application settings into a module-wide structure, and draws one
' label per print page. Each label is the given bitmap as a square at the configured margins, with
' an "IMEI:" caption and the ID text to its right. ReadPrintConfig must run before PrinterBarCode,
' because the drawing reads PrinterPara, including the font that ReadPrintConfig builds.
Imports System.Drawing.Printing

Public Module Mod_QRcode
    Public BarCode As String

    Public PrinterPara As _PrinterPara

    Public Structure _PrinterPara
        Public 打印机名称 As String
        Public 纸张宽度 As Integer
        Public 纸张高度 As Integer
        Public 二维码上边距 As Integer
        Public 二维码左边距 As Integer
        Public 字串上边距 As Integer
        Public 字串左边距 As Integer
        Public 字串行间距 As Integer
        Public 打印张数 As Integer
        Public 二维码大小 As String
        Public 纠错率 As String
        Public fontU As Font
        Public fontName As String
        Public fontSize As Single
        Public fontBolid As Boolean
    End Structure

    Public Sub PrinterBarCode(ByVal image As Bitmap, ByVal ID As String, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim img As Bitmap = image
        ' 二维码大小 is a String that is converted to a number here and in the text offsets below, so a
        ' non-numeric setting throws at print time.
        Dim rect As RectangleF = New RectangleF(PrinterPara.二维码左边距, PrinterPara.二维码上边距, PrinterPara.二维码大小, PrinterPara.二维码大小)
        g.DrawImage(img, rect)

        Dim s As String
        Dim si As String
        Dim l As Integer

        ' After trimming, an ID longer than 24 characters is cut to 24. A shorter one gets ten
        ' asterisks appended and is then cut to 24, so a 15-character ID ends in nine asterisks.
        si = Trim(ID)
        l = si.Length
        If l > 24 Then
            si = Mid(si, 1, 24)
        ElseIf l < 24 Then
            si = Mid(si & "**********", 1, 24)
        End If

        e.Graphics.DrawString("IMEI:", PrinterPara.fontU, Brushes.Black, PrinterPara.二维码大小 + PrinterPara.字串左边距 + PrinterPara.二维码左边距, PrinterPara.字串上边距)
        ' Each text line shows twelve characters as two groups of six. This line takes characters
        ' 1–12 and starts four em-sizes right of the caption.
        s = Mid(si, 1, 6) & " " & Mid(si, 7, 6)
        e.Graphics.DrawString(s, PrinterPara.fontU, Brushes.Black, PrinterPara.fontU.Size * 4 + PrinterPara.二维码大小 + PrinterPara.字串左边距 + PrinterPara.二维码左边距, PrinterPara.字串上边距)
        s = Mid(si, 13, 6) & " " & Mid(si, 19, 6)
        ' Characters 13–24 go one font height plus the line spacing, minus one, below the first
        ' line.
        e.Graphics.DrawString(s, PrinterPara.fontU, Brushes.Black, PrinterPara.fontU.Size * 4 + PrinterPara.二维码大小 + PrinterPara.字串左边距 + PrinterPara.二维码左边距, PrinterPara.fontU.Height + PrinterPara.字串行间距 - 1 + PrinterPara.字串上边距)
    End Sub


    Public Sub ReadPrintConfig()
        PrinterPara.打印机名称 = My.Settings.打印机名称
        PrinterPara.纸张宽度 = CInt(My.Settings.纸张长度)
        PrinterPara.纸张高度 = My.Settings.纸张宽度
        PrinterPara.二维码上边距 = CInt(My.Settings.二维码上边距)
        PrinterPara.二维码左边距 = CInt(My.Settings.二维码左边距)
        PrinterPara.字串上边距 = CInt(My.Settings.字串上边距)
        PrinterPara.字串左边距 = CInt(My.Settings.字串左边距)
        PrinterPara.字串行间距 = CInt(My.Settings.字串行间距)
        PrinterPara.打印张数 = CInt(My.Settings.打印张数)
        PrinterPara.二维码大小 = CStr(My.Settings.二维码大小)
        PrinterPara.纠错率 = CStr(My.Settings.纠错率)

        PrinterPara.fontName = My.Settings.fontName
        PrinterPara.fontSize = My.Settings.fontSize
        PrinterPara.fontBolid = CBool(My.Settings.fontBolid)

        ' The font is built last because it depends on the three font fields read just above.
        PrinterPara.fontU = New System.Drawing.Font(PrinterPara.fontName, PrinterPara.fontSize, If(PrinterPara.fontBolid, FontStyle.Bold, FontStyle.Regular))

    End Sub

End Module
