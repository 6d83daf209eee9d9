''' <summary>
''' A form for editing reusable mail templates and persisted mail-server settings. On load it lists
''' three template categories and fills the server fields from My.Settings. Saving writes the
''' trimmed subject and body to a per-category .dat file under MailDir through a temporary file.
''' Loading calls ReadEmailData and then copies the shared M_Body and M_SubJect values into the
''' editors. My.Settings is saved by two buttons, by the close button and again when the form
''' closes.
''' </summary>
Public Class Setメール
    Private Sub Setメール文章_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        My.Settings.Save()
    End Sub

    Private Sub SetDM文章_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The list is cleared first so it holds exactly these three entries, whose text becomes
        ' the file name in Save_Click and the argument to ReadEmailData.
        Mail.Items.Clear()
        Mail.Items.Add("来店促進")
        Mail.Items.Add("誕生日")
        Mail.Items.Add("予約日時連絡")

        SMTP.Text = My.Settings.Mail_SMTP
        Port.Text = My.Settings.Mail_Port
        User.Text = My.Settings.Mail_User
        Pass.Text = My.Settings.Mail_Pass
        MyMail.Text = My.Settings.Mail_MyMail
    End Sub

    Private Sub Mail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Mail.SelectedIndexChanged

    End Sub

    Private Sub Save_Click(sender As Object, e As EventArgs) Handles Save.Click
        Save.Enabled = False
        ' For example, choosing 誕生日 gives MailDir + "誕生日.dat", with the work file at MailDir +
        ' "誕生日.dat.tmp".
        Dim FileName As String = MailDir + Mail.Text + ".dat"
        Dim TempName As String = FileName + ".tmp"
        Try
            Dim DI As System.IO.DirectoryInfo
            ' Failures here are ignored; a missing folder then shows up as an error when the
            ' writer below opens the file.
            DI = System.IO.Directory.CreateDirectory(SetteiDir)
            DI = System.IO.Directory.CreateDirectory(MailDir)
        Catch ex As Exception
        End Try
        Try
            ' The writer below opens in append mode, so the work file is deleted first to keep only
            ' this save.
            System.IO.File.Delete(TempName)
        Catch ex As Exception
        End Try
        Dim objOutfile2 As System.IO.StreamWriter
        'エラー制御開始
        Try
            ' The subject goes on the first line and the body follows, and the body may itself
            ' span several lines. The target .dat is overwritten only after the whole work file
            ' has been written.
            objOutfile2 = New System.IO.StreamWriter(TempName, True, System.Text.Encoding.Default)
            objOutfile2.WriteLine(Trim(Subject.Text))
            objOutfile2.WriteLine(Trim(Body.Text))
            objOutfile2.Close()
            System.IO.File.Copy(TempName, FileName, True)
            System.IO.File.Delete(TempName)
        Catch ex As Exception
            Message_Show("SAVE ■　" & ex.Message)
            ChkErrMess(ex.Message)
            ' The button is turned back on before leaving so the user can retry.
            Save.Enabled = True
            Exit Sub
        End Try
        Save.Enabled = True
        MsgBox("保存しました。")
    End Sub

    Private Sub 呼出_Click(sender As Object, e As EventArgs) Handles 呼出.Click

        ' M_Body and M_SubJect are read straight after this call.
        ReadEmailData(Mail.Text)
        Body.Text = M_Body
        Subject.Text = M_SubJect


    End Sub

    Private Sub SMTP_TextChanged(sender As Object, e As EventArgs) Handles SMTP.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Settings.Save()
        MsgBox("設定しました。")

    End Sub

    Private Sub Body_TextChanged(sender As Object, e As EventArgs) Handles Body.TextChanged

    End Sub

    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub 保存_Click(sender As Object, e As EventArgs) Handles 保存.Click
        My.Settings.Save()
        MsgBox("設定しました。")
    End Sub
End Class
