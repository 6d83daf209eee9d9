''' <summary>
''' Checks the entered password against the stored encrypted one, then opens the 会計 view named in
''' NextForm and detaches inpレジ and Inp支出 from the MDI area on the way. Every path out of OK_Click,
''' including a wrong password, minimizes カルテ and closes this form.
''' </summary>
Public Class LoginForm

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The stored setting is decrypted with pswd1, and the result is compared as plain text
        ' with the typed password.
        Dim test As String = DecryptString(My.Settings.PassWord, pswd1)
        If test <> Password.Text Then
            MsgBox("パスワードが一致しません。")
            ' A mismatch skips every view but still reaches err1, so the login form closes and
            ' must be opened again to retry.
            GoTo err1
        End If
        ' Only these three texts open a view; any other value drops through to err1 with nothing
        ' shown.
        Select Case NextForm.Text
            Case "月別簡易売上表示"

                Cover.Left = 1
                会計.Top = 2
                会計.Left = 2
                Me.Hide()
                会計.Show()
                Dataカット.Show()
                inpレジ.Hide()
                Inp支出.Hide()

                ' Both input forms leave the MDI area and grow to fit their new border. The first
                ' two cases differ only in the 会計 handler they call after the date fields are
                ' filled.
                inpレジ.MdiParent = Nothing
                inpレジ.Height = inpレジ.Height + 50
                inpレジ.Width = inpレジ.Width + 15
                inpレジ.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                inpレジ.Theme.Text = " 名前 "
                inpレジ.印字.Visible = False
                inpレジ.PrtOut.Visible = False

                Inp支出.MdiParent = Nothing
                Inp支出.Height = Inp支出.Height + 50
                Inp支出.Width = Inp支出.Width + 12
                Inp支出.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                切り離した画面を隠す()

                ' Lets pending window messages run after the border and size changes, before 会計 is
                ' filled.
                Application.DoEvents()

                会計.Nen.Text = Now.Year.ToString
                会計.Tuki.Text = Now.Month.ToString
                会計.Hi.Text = Now.Day.ToString

                会計.btn簡易売上_Click(Nothing, Nothing)
                会計.Enabled = True

                DataMess.Hide()
                Cover.Visible = False
                カルテ.WindowState = FormWindowState.Minimized
            Case "月別売上表示"

                Cover.Left = 1
                会計.Top = 2
                会計.Left = 2
                Me.Hide()
                会計.Show()
                Dataカット.Show()
                inpレジ.Hide()
                Inp支出.Hide()

                inpレジ.MdiParent = Nothing
                inpレジ.Height = inpレジ.Height + 50
                inpレジ.Width = inpレジ.Width + 15
                inpレジ.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                inpレジ.Theme.Text = " 名前 "
                inpレジ.印字.Visible = False
                inpレジ.PrtOut.Visible = False

                Inp支出.MdiParent = Nothing
                Inp支出.Height = Inp支出.Height + 50
                Inp支出.Width = Inp支出.Width + 12
                Inp支出.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                切り離した画面を隠す()

                Application.DoEvents()

                会計.Nen.Text = Now.Year.ToString
                会計.Tuki.Text = Now.Month.ToString
                会計.Hi.Text = Now.Day.ToString

                会計.売上表示_Click(Nothing, Nothing)
                会計.Enabled = True

                DataMess.Hide()
                Cover.Visible = False
                カルテ.WindowState = FormWindowState.Minimized
            ' Here 会計 is loaded invisible and parked below every screen, prepared there, and only
            ' then brought back to Top 1 and made visible; Hi is not filled in this case.
            Case "月別収支表示"
                Me.Hide()
                Dataカット.Show()
                Inp支出.Hide()
                会計.Visible = False
                会計.Show()
                会計.Top = AllScreenMaxHeight() + 1
                Application.DoEvents()
                inpレジ.MdiParent = Nothing
                inpレジ.Height = inpレジ.Height + 50
                inpレジ.Width = inpレジ.Width + 10
                inpレジ.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                inpレジ.印字.Visible = False
                inpレジ.PrtOut.Visible = False

                Inp支出.MdiParent = Nothing
                Inp支出.Height = Inp支出.Height + 50
                Inp支出.Width = Inp支出.Width + 10
                Inp支出.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                切り離した画面を隠す()

                会計.Nen.Text = Now.Year.ToString
                会計.Tuki.Text = Now.Month.ToString
                会計.Top = 2
                会計.Left = 2
                Call Cover_Show("会計.")
                会計.支払表示_Click(Nothing, Nothing)
                Inp支出.Hide()
                会計.Hide()
                会計.Enabled = True

                会計.Visible = True
                会計.Show()
                Application.DoEvents()
                会計.Top = 1
                DataMess.Hide()

        End Select
err1:
        カルテ.WindowState = FormWindowState.Minimized
        Me.Close()
    End Sub

    ' Under Mono a form taken out of the MDI area gets a new window that is on screen although the
    ' form counts as hidden, so Hide does nothing and it stays over 会計. inpレジ goes below the
    ' screens (会計 places it before it shows it); Inp支出 is shown and hidden again (Mono's MDI
    ' manager throws on that showing). inpレジ is not shown here: under Mono its Load would run again.
    Private Sub 切り離した画面を隠す()
        ' Type.GetType finds Mono.Runtime only under Mono, so on the .NET Framework nothing is
        ' moved or shown.
        If Type.GetType("Mono.Runtime") Is Nothing Then Return
        inpレジ.Top = AllScreenMaxHeight() + 1
        Try
            ' An exception from this showing is swallowed so the Hide below still runs.
            Inp支出.Show()
        Catch ex As Exception
        End Try
        Inp支出.Hide()
    End Sub

    ''' <summary>
    ''' Unlike OK_Click, this closes without minimizing カルテ.
    ''' </summary>
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        Me.Close()
    End Sub

    Private Sub PasswordTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Password.TextChanged
    End Sub

    ''' <summary>
    ''' Opens ChgPassword without closing this form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ChgPassword.Show()
    End Sub
End Class
