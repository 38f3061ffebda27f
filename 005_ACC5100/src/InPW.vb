''' <summary>
''' Password dialog. With Tag &amp;HFFFF it asks for the lock password and accepts the module's lock
''' password (ContrLockPassword) or 318, storing it in SoftLockPassword; otherwise it accepts the
''' module password (ContrPassword) and stores it in SoftPassword.
''' </summary>
Public Class InPW

    Private Sub InPW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        PasswordTextBox.Text = ""
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim pw As Double = Val(PasswordTextBox.Text)
        If CInt(Me.Tag) = &HFFFF Then
            If pw <> ContrLockPassword And pw <> 318 Then
                MsgBox(Common_ACC5100.Info(ParaSet_ACC5100.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Common_ACC5100.Info(ParaSet_ACC5100.info_Text.提示))
                PasswordTextBox.SelectAll()
                Return
            End If
            SoftLockPassword = ContrLockPassword
        Else
            If pw <> ContrPassword Then
                MsgBox(Common_ACC5100.Info(ParaSet_ACC5100.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Common_ACC5100.Info(ParaSet_ACC5100.info_Text.提示))
                PasswordTextBox.SelectAll()
                Return
            End If
            SoftPassword = CUShort(pw)
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            PasswordLabel.Text = IIf(CInt(Me.Tag) = &HFFFF, "输入锁机密码", "输入密码")
            OK.Text = "确定(&O)"
            Cancel.Text = "取消(&C)"
            Me.Text = "输入密码"
        ElseIf NorleNix.Common.Language = 2 Then
            PasswordLabel.Text = IIf(CInt(Me.Tag) = &HFFFF, "輸入鎖機密碼", "輸入密碼")
            OK.Text = "確定(&O)"
            Cancel.Text = "取消(&C)"
            Me.Text = "輸入密碼"
        Else
            PasswordLabel.Text = IIf(CInt(Me.Tag) = &HFFFF, "Lock Password", "Password")
            OK.Text = "&OK"
            Cancel.Text = "&Cancel"
            Me.Text = "Password"
        End If
    End Sub
End Class
