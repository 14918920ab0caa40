Namespace frmPassWord

    ''' <summary>パスワード入力: Enter or OK gives the number typed in mintPassWord, Esc gives 0</summary>
    Public Class mfrmPassWord
        Inherits System.Windows.Forms.Form

        Public mintPassWord As Integer
        ''' <summary>
        ''' Nine digits at most is 999,999,999, which is below the Integer limit, so CInt in
        ''' cmdOK_Click cannot overflow on typed input.
        ''' </summary>
        Private WithEvents txtPassWord As New TextBox With {.Name = "txtPassWord", .UseSystemPasswordChar = True, .Location = New Point(20, 40), .Width = 200, .MaxLength = 9}
        Private WithEvents cmdOK As New Button With {.Name = "cmdOK", .Text = "OK", .Location = New Point(230, 38)}
        ''' <summary>
        ''' Cancel closes the dialog through its DialogResult and leaves mintPassWord at the 0 set
        ''' in OnShown.
        ''' </summary>
        Private cmdCancel As New Button With {.Text = "取消", .Location = New Point(230, 68), .DialogResult = DialogResult.Cancel}

        Public Sub New()
            Text = "パスワード入力"
            ClientSize = New Size(320, 100)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            Controls.AddRange(New Control() {New Label With {.Text = "パスワードを入力してください", .Location = New Point(20, 15), .AutoSize = True}, txtPassWord, cmdOK, cmdCancel})
            AcceptButton = cmdOK
            CancelButton = cmdCancel
        End Sub

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            ' This is reset on each showing, so a reused instance never hands back the last entry.
            mintPassWord = 0
            txtPassWord.Text = ""
            txtPassWord.Focus()
        End Sub

        Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
            ' Val of empty text is 0, so OK on an empty box answers the same as cancel.
            mintPassWord = CInt(Val(txtPassWord.Text))
            DialogResult = DialogResult.OK
        End Sub

        Private Sub txtPassWord_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPassWord.KeyPress
            ' Control characters pass so Backspace still works, and every other non-digit key is
            ' dropped.
            If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
        End Sub
    End Class

End Namespace
