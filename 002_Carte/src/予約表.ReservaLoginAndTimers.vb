' Drives an embedded browser form, WB, through logging in to the RESERVA and salon board sites,
' and holds the timers and click handlers of the 予約表 form. RESERVA login has two paths.
' LoginRESERVA does the whole sequence in one call, waiting with WbWebWait between navigations.
' LoginRESERVA_Another starts a chain in which each step navigates and records the next step's
' name in WebNavigate (LoginRESERVA2, then 3, then 4), and LoginRESERVA4 clears it. State shared
' across members includes WebNavigate, WebDocumentCompleted, LoginEnabled and the tick counters
' OrderTextChg and TimerTimeCheck.
Partial Public Class 予約表
    Inherits System.Windows.Forms.Form

    Public Sub LoginRESERVA()
        ' VB Or evaluates both sides, and either empty field stops the login with a notice before
        ' any navigation.
        If Len(RES_ID.Text) = 0 Or Len(RES_Pass.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        ' WbWebWait after the logout navigation makes the input scan below run on the page reached
        ' after logging out.
        WB.Web.Navigate("https://reserva.be/rsv/logout")
        WbWebWait()
        ' Inputs are matched by their Name attribute. Pumping messages and sleeping 100 ms around
        ' the focus and the value change lets the page process each step in turn.
        For Each htEl As HtmlElement In WB.Web.Document.GetElementsByTagName("input")
            Select Case htEl.GetAttribute("Name")
                Case "adm_id"
                    htEl.Focus()
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                    htEl.SetAttribute("value", RES_ID.Text)
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                Case "adm_pass"
                    htEl.Focus()
                    System.Threading.Thread.Sleep(100)
                    htEl.SetAttribute("value", RES_Pass.Text)
                    System.Threading.Thread.Sleep(100)
            End Select
        Next
        ' Every input of type button is clicked, not just the first, and each click sets
        ' WebNavigate to LoginRESERVA4.
        For Each htEl As HtmlElement In WB.Web.Document.GetElementsByTagName("input")
            Application.DoEvents()
            Select Case htEl.GetAttribute("type")
                Case "button"
                    Application.DoEvents()
                    htEl.InvokeMember("click")
                    WebNavigate = "LoginRESERVA4"
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                    Debug.Print(DateTime.Now.ToShortTimeString() + " LoginReserva3 done.")
            End Select
        Next
        WbWebWait()

        ' Clears the completion flag before loading the calendar, so a True left over from the
        ' login page is not taken as the new page having loaded.
        WebDocumentCompleted = False
        WB.Web.Navigate("https://reserva.be/rsv/reservations/calendar")
        WbWebWait()
    End Sub
    ''' <summary>
    ''' First step of the chained login: it returns right after starting the logout navigation,
    ''' leaving "LoginRESERVA2" in WebNavigate as the next step.
    ''' </summary>
    Public Sub LoginRESERVA_Another()
        If Len(RES_ID.Text) = 0 Or Len(RES_Pass.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        WB.Web.Navigate("https://reserva.be/rsv/logout")
        WebNavigate = "LoginRESERVA2"
        Application.DoEvents()
        System.Threading.Thread.Sleep(100) '必要なし
        Debug.Print(DateTime.Now.ToShortTimeString() + " LoginReserva done.")
    End Sub
    ''' <summary>
    ''' Second chain step: it opens the login page and names LoginRESERVA3 as the step to follow.
    ''' </summary>
    Sub LoginRESERVA2()
        WB.Web.Navigate("https://reserva.be/rsv/login")
        WebNavigate = "LoginRESERVA3"
        Debug.Print(DateTime.Now.ToShortTimeString() + " LoginReserva2 done.")
        Application.DoEvents()
        System.Threading.Thread.Sleep(100) '必要なし
    End Sub
    ''' <summary>
    ''' Same fill-and-click as in LoginRESERVA but with no wait afterwards, and the click leaves
    ''' WebNavigate at LoginRESERVA4.
    ''' </summary>
    Sub LoginRESERVA3()
        For Each htEl As HtmlElement In WB.Web.Document.GetElementsByTagName("input")
            Select Case htEl.GetAttribute("Name")
                Case "adm_id"
                    htEl.Focus()
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                    htEl.SetAttribute("value", RES_ID.Text)
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                Case "adm_pass"
                    htEl.Focus()
                    System.Threading.Thread.Sleep(100)
                    htEl.SetAttribute("value", RES_Pass.Text)
                    System.Threading.Thread.Sleep(100)
            End Select
        Next
        For Each htEl As HtmlElement In WB.Web.Document.GetElementsByTagName("input")
            Application.DoEvents()
            Select Case htEl.GetAttribute("type")
                Case "button"
                    Application.DoEvents()
                    htEl.InvokeMember("click")
                    WebNavigate = "LoginRESERVA4"
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                    Debug.Print(DateTime.Now.ToShortTimeString() + " LoginReserva3 done.")
            End Select
        Next
        Application.DoEvents()
        System.Threading.Thread.Sleep(100) '必要なし
        Application.DoEvents()
        System.Threading.Thread.Sleep(100) '必要なし
        Application.DoEvents()
        System.Threading.Thread.Sleep(100) '必要なし
    End Sub
    ''' <summary>
    ''' Last chain step: clearing WebNavigate means no further step is named, and LoginEnabled is
    ''' turned off once the calendar load has started.
    ''' </summary>
    Sub LoginRESERVA4()
        WebDocumentCompleted = False
        WB.Web.Navigate("https://reserva.be/rsv/reservations/calendar")
        WebNavigate = ""
        Debug.Print(DateTime.Now.ToShortTimeString() + " LoginReserva4 done.")
        Application.DoEvents()
        System.Threading.Thread.Sleep(100) '必要なし
        LoginEnabled = False
    End Sub
    ''' <summary>
    ''' Starts loading the same list page that BtnRESPass_Click checks for 予約不可 text, without
    ''' waiting for it to finish, and then clears WebNavigate.
    ''' </summary>
    Sub RESERVA_YoyakuFuka()
        WebDocumentCompleted = False
        WB.Web.Navigate("https://reserva.be/rsv/reservations?mode=list_Hdy_add&callback_url=https://reserva.be/rsv/reservations/calendar")
        WebDocumentCompleted = False
        Debug.Print(DateTime.Now.ToShortTimeString() + " RESERVA_YoyakuFuka done.")
        Application.DoEvents()
        System.Threading.Thread.Sleep(100) '必要なし
        Application.DoEvents()
        System.Threading.Thread.Sleep(100) '必要なし
        Application.DoEvents()
        System.Threading.Thread.Sleep(100) '必要なし
        Application.DoEvents()
        System.Threading.Thread.Sleep(100) '必要なし
        WebNavigate = ""
    End Sub
    'メニュー連想の為
    Private Sub TimOrderTextChg_Tick(sender As Object, e As EventArgs) Handles TimOrderTextChg.Tick
        ' Counts ticks: on the 11th tick the counter resets, Order goes back to メニュー and the timer
        ' stops itself.
        OrderTextChg += 1
        If OrderTextChg > 10 Then
            OrderTextChg = 0
            Order.Text = "メニュー"
            TimOrderTextChg.Enabled = False
        End If
    End Sub 'メニュー連想の為

    Private Sub YoyakuMail_Chk_Click(sender As Object, e As EventArgs) Handles YoyakuMail_Chk.Click
        ' The encrypted password is put into settings first, but settings are written to disk only
        ' when YoyakuLogin returns True. YoyakuQuit runs on both outcomes.
        My.Settings.Yoyaku_Pass = EncryptString(PassWord.Text, pswd1)
        If YoyakuLogin() = True Then
            My.Settings.Save()
            MsgBox("ログインが確認出来ました。")
        Else
            MsgBox("ログインが出来ませんでした。")
        End If
        YoyakuQuit()
    End Sub

    Private Sub YoyakuMailTimer_Tick(sender As Object, e As EventArgs) Handles YoyakuMailTimer.Tick
        SrchUsbDrive()
        SAB_Visible()
        ' While SAB is True, each tick skips the mail check entirely.
        If SAB = True Then
            Exit Sub
        End If
        ' The timer is off while YoyakuMailChk runs, so no tick starts another check meanwhile.
        ' TimWeb blinks the progress label during the check.
        YoyakuMailTimer.Enabled = False
        TimWebElabled_True("メールチェック中")
        YoyakuMailChk()
        YoyakuMailTimer.Enabled = True
        TimWebElabled_False()
    End Sub
    ''' <summary>
    ''' Starting TimWeb makes its Tick alternate the background image of 進行状況.
    ''' </summary>
    Private Sub TimWebElabled_True(InText As String)
        TimWeb.Enabled = True
        進行状況.Visible = True
        進行状況.Text = InText
    End Sub
    Private Sub TimWebElabled_False()
        TimWeb.Enabled = False
        進行状況.Visible = False
        進行状況.Text = ""
    End Sub

    Private Sub Calendar_Click(sender As Object, e As EventArgs) Handles Calendar.Click
        ' Only warns; Order stays visible so the menu remains selectable.
        If Order.Visible = True Then
            SendMEssageToAttention("予約の設定の途中です。メニューを選択してください。")
            Order.Visible = True
        End If
    End Sub

    Private Sub Label50_Click(sender As Object, e As EventArgs) Handles Label50.Click

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles サロンボード.Click
        If Len(SBPass.Text) = 0 Or Len(SBID.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        ' WB is placed exactly over カルテ by copying its bounds before it is shown.
        WB.Top = カルテ.Top
        WB.Left = カルテ.Left
        WB.Width = カルテ.Width
        WB.Height = カルテ.Height
        WB.Show()
        LoginSB()
        WB.Web.Navigate("https://salonboard.com/CLP/bt/schedule/salonSchedule/")
        WbWebWait()
    End Sub

    ''' <summary>
    ''' Waits in two stages, first for ReadyState Complete and then for WebDocumentCompleted,
    ''' pumping messages in both loops.
    ''' </summary>
    Private Sub 一時停止再開_Click(sender As Object, e As EventArgs)
        If Len(SBPass.Text) = 0 Or Len(SBID.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        WB.Show()
        LoginSB()
        WB.Web.Navigate("https://salonboard.com/CLP/bt/reserve/net/reserveSuspend/")
        WebDocumentCompleted = False
        Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop
        Do Until WebDocumentCompleted = True
            Application.DoEvents()
        Loop
        System.Threading.Thread.Sleep(100) '必要なし
    End Sub

    Private Sub レゼルバ_Click(sender As Object, e As EventArgs) Handles レゼルバ.Click
        If Len(RES_ID.Text) = 0 Or Len(RES_Pass.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        WB.Top = カルテ.Top
        WB.Left = カルテ.Left
        WB.Width = カルテ.Width
        WB.Height = カルテ.Height
        WB.Show()
        LoginRESERVA()
    End Sub
    ''' <summary>
    ''' If the current page text lacks 予約不可情報を表示, the full login is rerun through レゼルバ_Click. Both
    ''' outcomes clear WebNavigate and LoginEnabled.
    ''' </summary>
    Public Sub レゼルバ_Click2()
        Application.DoEvents()
        Dim int As Integer = InStr(WB.Web.Document.Body.InnerText, "予約不可情報を表示")
        If InStr(WB.Web.Document.Body.InnerText, "予約不可情報を表示") = 0 Then
            レゼルバ_Click(Nothing, Nothing)
        End If
        WebNavigate = ""
        LoginEnabled = False
    End Sub

    Private Sub LblDate_Click(sender As Object, e As EventArgs) Handles LblDate.Click

    End Sub

    Private Sub WB表示_Click(sender As Object, e As EventArgs) Handles WB表示.Click
        WB.Top = カルテ.Top
        WB.Left = カルテ.Left
        WB.Width = カルテ.Width
        WB.Height = カルテ.Height
        WB.Show()
    End Sub

    Private Sub ToolStripLabel7_Click(sender As Object, e As EventArgs) Handles ToolStripLabel7.Click

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked
    End Sub

    Private Sub TimWeb_Tick(sender As Object, e As EventArgs) Handles TimWeb.Tick
        ' Each tick swaps between the two images, so the indicator blinks at the timer's interval.
        Select Case BrinkColor
            Case True
                進行状況.BackgroundImage = My.Resources.rvgray
                BrinkColor = False
            Case False
                進行状況.BackgroundImage = My.Resources.rvgray_rev
                BrinkColor = True
        End Select
    End Sub

    Private Sub LblYoubi_Click(sender As Object, e As EventArgs) Handles LblYoubi.Click
    End Sub
    Private Sub LblYoubi_TextChanged(sender As Object, e As EventArgs) Handles LblYoubi.TextChanged
    End Sub
    Private Sub TimeCheck_Tick(sender As Object, e As EventArgs) Handles TimeCheck.Tick
        ' 時刻チェック runs at most once every 101 ticks, and only when the calendar's selected date is
        ' today. The counter resets whatever the date.
        TimerTimeCheck += 1
        If TimerTimeCheck > 100 Then
            TimerTimeCheck = 0
            If Date.Now.Date = Calendar.SelectionStart.Date Then
                時刻チェック()
            End If
        End If
    End Sub
    Private Sub Label70_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub RirekiPanel_Paint(sender As Object, e As PaintEventArgs)
    End Sub
    Private Sub Label121_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Label177_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Label71_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Settei_Click(sender As Object, e As EventArgs) Handles Settei.Click
        ' Toggles the panel. Square brackets around 設定 show when the panel is hidden.
        Select Case RirekiPanel.Visible
            Case False
                RirekiPanel.Visible = True
                Settei.Text = "  設　定  "
            Case True
                RirekiPanel.Visible = False
                Settei.Text = " [設　定] "
        End Select
    End Sub

    Private Sub Title_Click(sender As Object, e As EventArgs) Handles Title.Click
        SrchUsbDrive()
    End Sub

    Private Sub btnSBpass_Click(sender As Object, e As EventArgs) Handles btnSBpass.Click
        If Len(SBPass.Text) = 0 Or Len(SBID.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        WB.Show()
        LoginSB()
        My.Settings.Save()
    End Sub

    Private Sub BtnRESPass_Click(sender As Object, e As EventArgs) Handles BtnRESPass.Click
        ' The encrypted password goes into settings before the empty check, and My.Settings.Save
        ' is not called in this method.
        My.Settings.RESERVIAPass = EncryptString(RES_Pass.Text, pswd1)
        If Len(RES_ID.Text) = 0 Or Len(RES_Pass.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        WB.Hide()
        WB.Show()
        ' The browser window title is saved here and restored at the end.
        Dim InText As String = WB.Title.Text
        WB.Title.Text = "RESERVAへのログイン"
        LoginRESERVA()
        ' InStr returns a position, so any match counts as True and shows the failure message.
        If InStr(WB.Web.Document.Body.InnerText, "正しくありません") Then
            MsgBox("ログインが失敗しました。メールアドレスまたはパスワードを確認してください。")
        End If
        ' Login success is judged on the list page after it loads: either phrase in its text
        ' counts as confirmed.
        WB.Web.Navigate("https://reserva.be/rsv/reservations?mode=list_Hdy_add&callback_url=https://reserva.be/rsv/reservations/calendar")

        WbWebWait()
        If InStr(WB.Web.Document.Body.InnerText, "予約不可") Or InStr(WB.Web.Document.Body.InnerText, "当月の集客状況") Then
            SendMEssageToAttention("ID、Passの確認ができました。")
        Else
            MsgBox("ログインできませんでした。")
        End If
        WB.Title.Text = InText
    End Sub

    Private Sub 予約表_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        SAB_Visible()
    End Sub

    Private Sub DGV_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellMouseEnter
        Try
            ' The row's colour is saved in TmpColor and restored on leave. The empty Catch absorbs
            ' errors such as the header's row index of -1.
            TmpColor = DGV.Rows(e.RowIndex).DefaultCellStyle.BackColor
            DGV.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.DarkGoldenrod
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGV_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellMouseLeave
        Try
            DGV.Rows(e.RowIndex).DefaultCellStyle.BackColor = TmpColor
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TimerDGV_MouceClick_Tick(sender As Object, e As EventArgs) Handles TimerDGV_MouceClick.Tick
        ' row.Text is parsed as a row index. The timer fires once to reset that row to Ivory, then
        ' disables itself.
        DGV.Rows(CInt(row.Text)).DefaultCellStyle.BackColor = Color.Ivory
        TimerDGV_MouceClick.Enabled = False
    End Sub
End Class
