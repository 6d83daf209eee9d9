Public Class ChgPassword

    ' The current password is checked as LoginForm.OK_Click checks it, and the new one is stored
    ' the same way, so LoginForm accepts it from now on.
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If DecryptString(My.Settings.PassWord, pswd1) <> Password.Text Then
            MsgBox("パスワードが一致しません。")
            Exit Sub
        End If
        If NewPassword.Text <> NewPassword2.Text Then
            MsgBox("新しいパスワードが一致しません。")
            Exit Sub
        End If
        My.Settings.PassWord = EncryptString(NewPassword.Text, pswd1)
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
End Class
