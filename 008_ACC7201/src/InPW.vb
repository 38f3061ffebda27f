Imports NorleNix.Common

Public Class InPW
    Private isOpen As Boolean = False
    ''' <summary>
    ''' Me.Tag chooses the password rule. A wrong entry shows the error message, reselects the text
    ''' and returns, so the dialog stays open. A right entry may store the value, then closes the
    ''' dialog with OK.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        If CInt(Me.Tag) = &HFFFF Then
            Dim now_time As DateTime
            now_time = System.DateTime.Now
            Dim day As Integer = now_time.Date.Day
            Dim time_hour As Integer = System.DateTime.Now.Hour
            ' The expected value comes from the current day of month and hour. For example, on day
            ' 15 at hour 9 it is 1500 + 90 + 2990 = 4580. At hour 23 the 230 spills into the
            ' hundreds digit: 1500 + 230 + 2990 = 4720.
            Dim pass As Integer = day * 100 + time_hour * 10 + 2990
            ' Val compares the two numerically, so "04580" still matches 4580. Text that does not
            ' start with a number gives 0.
            If Val(pass) <> Val(PasswordTextBox.Text) Then
                MsgBox(Common_ACC7200.Info(ParaSet_ACC7200.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.提示))
                PasswordTextBox.Focus()
                PasswordTextBox.SelectAll()
                Return
            Else
                ' A match is kept in SoftLockPassword. It fits in UShort because the derived value
                ' stays small.
                SoftLockPassword = CUShort(Val(PasswordTextBox.Text))
            End If
        ElseIf CInt(Me.Tag) = &HFFEE Then
            Dim now_time = System.DateTime.Now
            Dim day As Integer = now_time.Date.Day
            Dim time_hour As Integer = System.DateTime.Now.Hour
            ' Same day/hour formula with a different offset. On day 15 at hour 9 it gives 1500 +
            ' 90 + 9920 = 11510.
            Dim pass As Integer = day * 100 + time_hour * 10 + 9920
            If Val(pass) <> Val(PasswordTextBox.Text) Then
                MsgBox(Common_ACC7200.Info(ParaSet_ACC7200.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.提示))
                PasswordTextBox.Focus()
                PasswordTextBox.SelectAll()
                Return
            Else
                SoftLockPassword = CUShort(Val(PasswordTextBox.Text))
            End If
        ElseIf CInt(Me.Tag) = &HFFAA Then
            ' This Tag uses a fixed value, and a match stores nothing.
            If Val(PasswordTextBox.Text) <> 9000 Then
                MsgBox(Common_ACC7200.Info(ParaSet_ACC7200.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.提示))
                PasswordTextBox.Focus()
                PasswordTextBox.SelectAll()
                Return
            End If
        Else
            ' Any other Tag lands here, including an empty Tag, since CInt of Nothing is 0. The
            ' entry is checked against ContrPassword and, on a match, kept in SoftPassword.
            If Val(ContrPassword) <> Val(PasswordTextBox.Text) Then
                MsgBox(Common_ACC7200.Info(ParaSet_ACC7200.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Common_ACC7200.Info(ParaSet_ACC7200.info_Text.提示))
                PasswordTextBox.Focus()
                PasswordTextBox.SelectAll()
                Return
            Else
                SoftPassword = CUShort(Val(PasswordTextBox.Text))
            End If

        End If

        ' Callers read DialogResult to learn that the password was accepted.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Captions are set from Language and Tag, so Tag must be assigned before the form loads.
    ''' </summary>
    Private Sub InPW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        PasswordTextBox.Text = ""
    End Sub
    ''' <summary>
    ''' Language 0 selects simplified Chinese and 2 selects traditional Chinese; every other value
    ''' gets English. Only Tag &amp;HFFFF changes the label wording.
    ''' </summary>
    Private Sub Linguister()
        If Language = 0 Then '简体中文
            If CInt(Me.Tag) = &HFFFF Then
                PasswordLabel.Text = "输入锁机密码"
            Else
                PasswordLabel.Text = "输入密码"
            End If
            OK.Text = "确定(&O)"
            Cancel.Text = "取消(&C)"
            Me.Text = "输入密码"
        ElseIf Language = 2 Then '繁体
            If CInt(Me.Tag) = &HFFFF Then
                PasswordLabel.Text = "輸入鎖機密碼"
            Else
                PasswordLabel.Text = "輸入密碼"
            End If
            OK.Text = "確定(&O)"
            Cancel.Text = "取消(&C)"
            Me.Text = "輸入密碼"
        Else    '英语
            If CInt(Me.Tag) = &HFFFF Then
                PasswordLabel.Text = "Input Lock Password"
            Else
                PasswordLabel.Text = "Input Password"
            End If
            OK.Text = "Ok(&O)"
            Cancel.Text = "Cancel(&C)"
            Me.Text = "Input Password"
        End If
    End Sub
    ''' <summary>
    ''' Clicking the picture flips isOpen. The eye image and the text mask switch together, so the
    ''' masked-text state and the icon always agree.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If isOpen = True Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            PasswordTextBox.PasswordChar = "*"
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            PasswordTextBox.PasswordChar = ""
        End If

    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Alpha 10 gives only a faint tint while the pointer is over the picture.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        ' Going back to the text box colour removes the hover tint.
        PictureBox1.BackColor = PasswordTextBox.BackColor
    End Sub
End Class
