Imports NorleNix.Common

''' <summary>
''' Start picture of the controller (480 x 272): Open loads a picture file scaled to that size into
''' ListPicDataStr (RGB888), PicData4300 (RGB565) and userPagePic; Write marks it to be sent with the
''' next configuration write (ComCmd.WritePicture).
''' </summary>
Public Class Frm_DownLoadPic7200

    ''' <summary>RGB888 to the device's 16-bit RGB565.</summary>
    Public Shared Function RGB888ToRGB565(ByVal r As Byte, ByVal g As Byte, ByVal b As Byte) As UInt16
        Return CUShort((CInt(r) >> 3) << 11 Or (CInt(g) >> 2) << 5 Or (CInt(b) >> 3))
    End Function

    ''' <summary>Fills the picture buffers from any image, scaled to 480 x 272.</summary>
    Public Shared Sub LoadPicture(ByVal img As Image)
        Dim bmp As New Bitmap(480, 272)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.DrawImage(img, 0, 0, 480, 272)
        End Using
        NorleNix.PicDefine.ListPicDataStr.Clear()
        For y As Integer = 0 To 271
            For x As Integer = 0 To 479
                Dim c As Color = bmp.GetPixel(x, y)
                NorleNix.PicDefine.ListPicDataStr.Add(CUInt(c.R) << 16 Or CUInt(c.G) << 8 Or c.B)
                PicData4300(y, x) = RGB888ToRGB565(c.R, c.G, c.B)
            Next
        Next
        userPagePic = bmp
        isLoadPicture7200 = True
    End Sub

    Private Sub Frm_DownLoadPic7200_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        PictureBox1.Image = userPagePic
    End Sub

    Private Sub Linguister()
        Dim k As Integer = If(Language = _Language.简体中文, 0, If(Language = _Language.繁体中文, 1, 2))
        Me.Text = {"开机画面", "開機畫面", "Start Picture"}(k)
        Button1.Text = {"打开", "打開", "Open"}(k)
        Button2.Text = {"写入", "寫入", "Write"}(k)
        Button3.Text = {"关闭", "關閉", "Close"}(k)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using dlg As New OpenFileDialog With {.Filter = "Picture|*.bmp;*.png;*.jpg;*.jpeg;*.gif|*.*|*.*"}
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            Using img As Image = Image.FromFile(dlg.FileName)
                LoadPicture(img)
            End Using
            PictureBox1.Image = userPagePic
        End Using
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If isLoadPicture7200 Then ComCmd.WritePicture = True
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
