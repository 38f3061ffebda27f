' Stand-in for ThoughtWorks.QRCode's QRCodeEncoder (ThoughtWorks.QRCode.Codec), with only the members the
' event pages call to draw the IMEI label's QR code. The encoding and drawing are handed on to the QRCoder
' package.

Imports System.Collections
Imports System.Drawing

Namespace ThoughtWorks.QRCode.Codec

    Public Class QRCodeEncoder

        Public Enum ENCODE_MODE
            ALPHA_NUMERIC
            NUMERIC
            [BYTE]
        End Enum

        Public Enum ERROR_CORRECTION
            L
            M
            Q
            H
        End Enum

        Public Property QRCodeEncodeMode As ENCODE_MODE = ENCODE_MODE.BYTE
        ''' <summary>Pixels per module.</summary>
        Public Property QRCodeScale As Integer = 4
        ''' <summary>QR version 1 to 40; 0 picks the smallest that holds the text.</summary>
        Public Property QRCodeVersion As Integer = 7
        Public Property QRCodeErrorCorrect As ERROR_CORRECTION = ERROR_CORRECTION.M
        Public Property QRCodeBackgroundColor As Color = Color.White
        Public Property QRCodeForegroundColor As Color = Color.Black

        ''' <summary>The QR code of content as a bitmap, QRCodeScale pixels per module, no quiet zone.</summary>
        Public Function Encode(content As String) As Bitmap
            Dim level As Global.QRCoder.QRCodeGenerator.ECCLevel =
                CType([Enum].Parse(GetType(Global.QRCoder.QRCodeGenerator.ECCLevel), QRCodeErrorCorrect.ToString()), Global.QRCoder.QRCodeGenerator.ECCLevel)
            Using gen As New Global.QRCoder.QRCodeGenerator()
                ' Byte mode is asked for through forceUtf8 (QRCoder picks the mode from the text otherwise).
                Using data As Global.QRCoder.QRCodeData = gen.CreateQrCode(content, level, QRCodeEncodeMode = ENCODE_MODE.BYTE, False,
                        Global.QRCoder.QRCodeGenerator.EciMode.Default, If(QRCodeVersion = 0, -1, QRCodeVersion))
                    ' Drawn from the module matrix (QRCoder's own renderer misplaces modules at small
                    ' scales under Mono's GDI+). The matrix holds a 4-module quiet zone on each side.
                    Dim m As List(Of BitArray) = data.ModuleMatrix
                    Dim n As Integer = m.Count - 8
                    Dim bmp As New Bitmap(n * QRCodeScale, n * QRCodeScale)
                    Using g As Graphics = Graphics.FromImage(bmp), fg As New SolidBrush(QRCodeForegroundColor)
                        g.Clear(QRCodeBackgroundColor)
                        For y As Integer = 0 To n - 1
                            For x As Integer = 0 To n - 1
                                If m(y + 4)(x + 4) Then g.FillRectangle(fg, x * QRCodeScale, y * QRCodeScale, QRCodeScale, QRCodeScale)
                            Next
                        Next
                    End Using
                    Return bmp
                End Using
            End Using
        End Function

    End Class

End Namespace
