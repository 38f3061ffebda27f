Public Class InPW
    Public YMFlag As Boolean = False
    Public YMPwd As UShort
    Private isOpen As Boolean = False

    Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK.Click
        If Not (YMFlag) Then
            ' Comparison is numeric through Val, which reads leading digits only, so "0123" and
            ' "123abc" both match a stored 123.
            If Not Val(Define_ACC4100.ContrPassword) = Val(PasswordTextBox.Text) Then
                MsgBox(Common_ACC4100.Info(ParaSet_ACC4100.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Common_ACC4100.Info(ParaSet_ACC4100.info_Text.提示))
                PasswordTextBox.Focus()
                ' Selecting all lets a retry replace the wrong entry, and the dialog stays open.
                PasswordTextBox.SelectAll()
                Exit Sub
            End If
            ' Only the software password is stored. CUShort throws OverflowException outside 0 to
            ' 65535 and rounds fractions.
            Define_ACC4100.SoftPassword = CUShort(Val(PasswordTextBox.Text))
        Else
            If Not YMPwd = Val(PasswordTextBox.Text) Then
                MsgBox(Common_ACC4100.Info(ParaSet_ACC4100.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Common_ACC4100.Info(ParaSet_ACC4100.info_Text.提示))
                PasswordTextBox.Focus()
                PasswordTextBox.SelectAll()
                Exit Sub
            End If
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub InPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        PasswordTextBox.Text = ""
    End Sub
    Private Sub Linguister()

        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            ' YMFlag must be set before the form loads, because the label and title are chosen
            ' here from it.
            If YMFlag Then
                PasswordLabel.Text = "输入云猫密码"
            Else
                PasswordLabel.Text = "输入密码"
            End If
            OK.Text = "确定(&O)"
            Cancel.Text = "取消(&C)"
            Me.Text = PasswordLabel.Text
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            If YMFlag Then
                PasswordLabel.Text = "輸入雲貓密碼"
            Else
                PasswordLabel.Text = "輸入密碼"
            End If
            OK.Text = "確定(&O)"
            Cancel.Text = "取消(&C)"
            Me.Text = PasswordLabel.Text
        Else
            If YMFlag Then
                PasswordLabel.Text = "Input Modem Password"
            Else
                PasswordLabel.Text = "Input Password"
            End If

            OK.Text = "Ok(&O)"
            Cancel.Text = "Cancel(&C)"
            Me.Text = PasswordLabel.Text
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            PasswordTextBox.PasswordChar = "*"c
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            ' A PasswordChar of Nothing is Char 0, which shows the typed text plainly.
            PasswordTextBox.PasswordChar = Nothing
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Alpha 10 of 255 gives only a faint tint over the background.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackColor = PasswordTextBox.BackColor
    End Sub
End Class
