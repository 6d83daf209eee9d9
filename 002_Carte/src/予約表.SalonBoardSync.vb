' Drives an embedded browser form (WB) through a web booking site's schedule and reservation pages
' to register, cancel and read reservations. It also handles this reservation-table form's
' calendar, paging and close events. The web routines share one pattern: check that the ID and
' password boxes are filled, call LoginSB, navigate, then run DoEvents until the browser's
' ReadyState is Complete and the WebDocumentCompleted flag is True, and only then read or write
' page elements by name, tag or class. WebDocumentCompleted is shared state; callers set it to
' False before a navigation so that the wait covers the new page. A calendar selection sets
' MonthCarenderDate, which Select_OpenOrClosed later uses to choose the database file it opens.
Partial Public Class 予約表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Registers a reservation on the web schedule. It builds the registration URL from the date,
    ''' time and stylist, fills the kana name, time and rsvTerm fields, then clicks the register
    ''' button and an OK link. hiduke goes into the URL as given. startTime needs the hour at
    ''' positions 0–1 and the minute at 3–4, as in "09:30".
    ''' </summary>
    Private Sub YoyakuTourokuSB（Kana As String, TantouNo As Integer, hiduke As String, startTime As String, OrderID As Integer)
        ' The browser window is shown and script errors are suppressed before any navigation, so
        ' that script error dialogs do not interrupt the wait loops below.
        WB.Show()
        WB.Web.ScriptErrorsSuppressed = True
        System.Windows.Forms.Application.DoEvents()
        ' If either credential box is empty, the routine shows a message and stops before touching
        ' the browser.
        If Len(SBPass.Text) = 0 Or Len(SBID.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        System.Windows.Forms.Application.DoEvents()
        Dim Time2 As String
        Dim HtmlSei As String
        Dim HtmlMei As String
        ' Repeats login and both navigations until the registration form has an nmSeiKana element.
        ' When that element is missing, HEC1(0) throws and Continue Do starts the sequence over.
        Do
            LoginSB()

            ' The date's schedule page is loaded and waited on before the registration page is
            ' opened.
            WB.Web.Navigate("https://salonboard.com/CLP/bt/schedule/salonSchedule/?date=" + hiduke)
            Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
                System.Windows.Forms.Application.DoEvents()
            Loop
            Do Until WebDocumentCompleted = True
                System.Windows.Forms.Application.DoEvents()
            Loop
            System.Threading.Thread.Sleep(100)
            ' h, m and s are padded to two digits and appended to hiduke to form rlastupdate. For
            ' example, 14:05:09 appends "140509" to the date string.
            Dim h As String = System.DateTime.Now.Hour.ToString
            If Len(h) = 1 Then
                h = "0" & h
            End If
            Dim m As String = System.DateTime.Now.Minute.ToString
            If Len(m) = 1 Then
                m = "0" & m
            End If
            Dim s As String = System.DateTime.Now.Second.ToString
            If Len(s) = 1 Then
                s = "0" & s
            End If
            Dim D As String = hiduke + h + m + s
            Dim targetURL As String = ""

            ' Example: a startTime of "09:30" gives hour "09" and minute "30", skipping index 2 as
            ' the separator. Time2 becomes "0930", which is used both in the URL and in the time
            ' field later.
            Dim hour As String = startTime.Substring(0, 2)
            Dim minute As String = startTime.Substring(3, 2)
            Time2 = hour + minute
            targetURL = "https://salonboard.com/CLP/bt/reserve/ext/extReserveRegist/?"
            targetURL = targetURL + "date=" + hiduke + "&"
            targetURL = targetURL + "time=" + Time2 + "&"
            ' stylistId is taken from the staff control at index TantouNo, so TantouNo must be a
            ' valid index there.
            targetURL = targetURL + "stylistId=" + set担当者.hpb(TantouNo).Text + "&"
            targetURL = targetURL + "rlastupdate=" + D + "&"
            targetURL = targetURL + "SUBMIT_STORE_ID=" + ＨＰＢ店舗ＩＤ.Text
            ' The flag is reset before navigating so that the second wait loop waits for the
            ' registration page and does not pass on the earlier page's completion.
            WebDocumentCompleted = False
            WB.Web.Navigate(targetURL)
            Debug.Print(targetURL)
            ' Sends an Enter keystroke to whichever window has focus, just after the navigation
            ' starts.
            SendKeys.Send("{ENTER}")
            Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
                System.Windows.Forms.Application.DoEvents()
            Loop
            Do Until WebDocumentCompleted = True
                System.Windows.Forms.Application.DoEvents()
            Loop
            ' A one-second pause follows the page load before any form fields are read.
            System.Threading.Thread.Sleep(1000)

            ' Kana is split at the first half-width space, or failing that at the first full-width
            ' space. With neither, the whole string becomes the family part and the given part is
            ' empty. For example, "AB CD" gives "AB" and "CD".
            Dim sei As Integer = Kana.IndexOf(" ")
            Dim mei As Integer = Kana.IndexOf("　")
            HtmlSei = ""
            HtmlMei = ""
            If sei <> -1 Then
                HtmlSei = Kana.Substring(0, sei)
                HtmlMei = Kana.Substring(sei + 1)
            Else
                If mei <> -1 Then
                    HtmlSei = Kana.Substring(0, mei)
                    HtmlMei = Kana.Substring(mei + 1)
                Else
                    HtmlSei = Kana
                    HtmlMei = ""
                End If
            End If
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.DoEvents()

            ' Writing to the first nmSeiKana element serves as a readiness check. If that write
            ' fails, the whole login-and-navigate sequence is retried.
            With WB.Web.Document.All
                Dim HEC1 As HtmlElementCollection = .GetElementsByName("nmSeiKana")
                Try
                    HEC1(0).InnerText = HtmlSei
                Catch ex As Exception
                    Continue Do
                End Try
            End With
            Exit Do
        Loop
        ' Each input named nmSeiKana or nmMeiKana is focused first and then given its value.
        ' DoEvents and 100 ms pauses around each step let the page handle the focus before the
        ' value changes.
        For Each t As HtmlElement In WB.Web.Document.GetElementsByTagName("input")
            Select Case t.GetAttribute("Name")
                Case "nmSeiKana"
                    t.Focus()
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                    t.SetAttribute("value", HtmlSei)
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                Case "nmMeiKana"
                    t.Focus()
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
                    t.SetAttribute("value", HtmlMei)
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(100)
            End Select
        Next
        System.Windows.Forms.Application.DoEvents()
        ' Unlike nmSeiKana, the time and rsvTerm lookups sit outside the retry loop.
        WB.Web.Document.All.GetElementsByName("time")(0).SetAttribute("value", Time2)

        ' The rsvTerm value is read from ReziSezyutuZikan at index OrderID + 1 and kept in the
        ' shared SezyutuZikan field.
        SezyutuZikan = ReziSezyutuZikan(OrderID + 1)
        WB.Web.Document.All.GetElementsByName("rsvTerm")(0).SetAttribute("value", SezyutuZikan)

        WB.AllFormMin()
        System.Windows.Forms.Application.DoEvents()
        Debug.Print("クリックシーケンス開始")
        ' The register button is the first anchor with class mod_btn_entry_08 whose markup
        ' contains 登録する. Exit For ensures only that anchor is clicked. Before the click, its
        ' onclick attribute is overwritten with "true", the code pauses one second and Enter is
        ' sent.
        For Each atag As HtmlElement In WB.Web.Document.GetElementsByTagName("a")
            If atag.GetAttribute("classname") = "mod_btn_entry_08" Then
                Debug.Print(atag.OuterHtml)
                If InStr(atag.OuterHtml, "登録する") > 0 Then
                    atag.SetAttribute("onclick", "true")
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(1000)
                    SendKeys.Send("{ENTER}")
                    atag.InvokeMember("click")
                    System.Windows.Forms.Application.DoEvents()
                    System.Threading.Thread.Sleep(1000)
                    Exit For
                End If
            End If
        Next
        Debug.Print("クリックシーケンス終了")
        System.Windows.Forms.Application.DoEvents()
        ' After registration, the first anchor whose text is exactly OK is clicked. Enter is then
        ' sent and WbWebWait is awaited.
        For Each atag As HtmlElement In WB.Web.Document.GetElementsByTagName("a")
            If atag.InnerText = "OK" Then
                atag.SetAttribute("onclick", "true")
                atag.InvokeMember("click")
                Exit For
            End If
        Next
        SendKeys.Send("{ENTER}")
        WbWebWait()
    End Sub

    ''' <summary>
    ''' Cancels reservations on resDate whose time text contains Zikan and whose kana contains K. A
    ''' KokNum of 0 selects the fixed kana レゼルバ; any other value takes it from SeiKana(KokNum).
    ''' </summary>
    Private Sub YoyakuDelSB(KokNum As Integer, Koknamae As String, resDate As String, Zikan As String)
        If Len(SBPass.Text) = 0 Or Len(SBID.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        Dim K As String = ""
        If KokNum = 0 Then
            K = "レゼルバ"
        Else
            K = SeiKana(KokNum)
        End If
        System.Windows.Forms.Application.DoEvents()
        LoginSB()
        WebDocumentCompleted = False
        WB.Web.Navigate("https://salonboard.com/CLP/bt/schedule/salonSchedule/?date=" + resDate)
        WbWebWait()
        ' reserve holds the ids at indexes 1 through conti; the array has slots 0 to 1000.
        Const reserveCount As Integer = 1000
        Dim reserve(reserveCount) As String
        Dim conti As Integer = 0
        ' Reservation ids come from the inner HTML of spans whose className is exactly
        ' "panel_reserve_id display_none". A span with extra or reordered classes is not matched.
        For Each myHTMLElement As HtmlElement In WB.Web.Document.GetElementsByTagName("span")
            Debug.Print(myHTMLElement.GetAttribute("className"))
            Select Case myHTMLElement.GetAttribute("className")
                Case "panel_reserve_id display_none"
                    conti = conti + 1
                    Try
                        Debug.Print(myHTMLElement.GetAttribute("innerhtml"))
                        reserve(conti) = myHTMLElement.GetAttribute("innerhtml")
                        Debug.Print(myHTMLElement.GetAttribute("innertext"))
                    Catch ex As Exception

                    End Try
            End Select
        Next

        ' Opens each id's detail page in turn. A reservation is cancelled only when a tr
        ' containing rsvDate has Zikan in its text and a div containing nameKana has K in its
        ' text; any non-zero InStr position counts as True. Because matching is by substring, one
        ' call can cancel several reservations.
        For i = 1 To conti
            WebDocumentCompleted = False
            WB.Web.Navigate("https://salonboard.com/CLP/bt/reserve/ext/extReserveDetail/?reserveId=" + reserve(i))
            WbWebWait()
            Dim Zikanb As Boolean = False
            Dim Koknamaeb As Boolean = False
            Debug.Print("----------------------------------------")

            For Each td As HtmlElement In WB.Web.Document.GetElementsByTagName("tr")
                Debug.Print(td.InnerHtml)
                If InStr(td.InnerHtml, "rsvDate") Then
                    Debug.Print(td.InnerText)
                    If InStr(td.InnerText, Zikan) Then
                        Zikanb = True
                    End If
                End If
            Next

            For Each td As HtmlElement In WB.Web.Document.GetElementsByTagName("div")
                Debug.Print(td.InnerHtml)
                If InStr(td.InnerHtml, "nameKana") Then
                    Debug.Print(td.InnerText)
                    If InStr(td.InnerText, K) Then
                        Koknamaeb = True
                    End If
                End If
            Next
            If Zikanb = True And Koknamaeb = True Then
                ' Only the first anchor whose text is exactly キャンセルにする is clicked.
                For Each atag As HtmlElement In WB.Web.Document.GetElementsByTagName("a")
                    If atag.InnerText = "キャンセルにする" Then
                        atag.InvokeMember("click")
                        Exit For
                    End If
                Next
            End If


            ' Waits for the page after the click. The flag wait ends after 1000 DoEvents passes
            ' even when no navigation follows, as happens when nothing matched.
            WebDocumentCompleted = False
            System.Windows.Forms.Application.DoEvents()
            System.Threading.Thread.Sleep(100)
            Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
                System.Windows.Forms.Application.DoEvents()
            Loop
            Dim cnt As Integer = 0
            Do Until WebDocumentCompleted = True
                System.Windows.Forms.Application.DoEvents()
                cnt = cnt + 1
                If cnt > 1000 Then
                    Exit Do
                End If
            Loop
            System.Threading.Thread.Sleep(100)
            Debug.Print("----------------------------------------")
        Next
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' For Nissuu days starting today (ni = 0), loads each day's schedule and collects reservation
    ''' ids the same way as YoyakuDelSB. It then opens each change page and reads the reservation
    ''' time and kana. A Nissuu of 0 or less skips the loop, but the message is still shown and WB
    ''' is still disposed.
    ''' </summary>
    Private Sub YoyakuSrchSB(Nissuu As Integer)
        If Len(SBPass.Text) = 0 Or Len(SBID.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        For ni = 0 To Nissuu - 1
            Dim dt As Date
            dt = DateTime.Now.AddDays(ni)
            ' Month and day are padded to two digits after the year, so month 3 and day 7 become
            ' "03" and "07" in D0.
            Dim M As String = dt.Month
            If Len(M) = 1 Then
                M = "0" + M
            End If
            Dim d As String = dt.Day
            If Len(d) = 1 Then
                d = "0" + d
            End If
            Dim D0 As String = dt.Year.ToString + M + d
            WB.Show()
            System.Windows.Forms.Application.DoEvents()
            LoginSB()
            WebDocumentCompleted = False
            WB.Web.Navigate("https://salonboard.com/CLP/bt/schedule/salonSchedule/?date=" + D0)
            Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
                System.Windows.Forms.Application.DoEvents()
            Loop
            Do Until WebDocumentCompleted = True
                System.Windows.Forms.Application.DoEvents()
            Loop
            System.Threading.Thread.Sleep(100)
            Const reserveCount1 As Integer = 1000
            Dim reserve1(reserveCount1) As String
            Dim conti1 As Integer = 0
            For Each myHTMLElement As HtmlElement In WB.Web.Document.GetElementsByTagName("span")
                Debug.Print(myHTMLElement.GetAttribute("className"))
                Select Case myHTMLElement.GetAttribute("className")
                    Case "panel_reserve_id display_none"
                        conti1 = conti1 + 1
                        Try
                            Debug.Print(myHTMLElement.GetAttribute("innerhtml"))
                            reserve1(conti1) = myHTMLElement.GetAttribute("innerhtml")
                            Debug.Print(myHTMLElement.GetAttribute("innertext"))
                        Catch ex As Exception

                        End Try
                End Select
            Next

            For i = 1 To conti1
                WebDocumentCompleted = False
                WB.Web.Navigate("https://salonboard.com/CLP/bt/reserve/net/instantReserveChange/?reserveId=" + reserve1(i))
                Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
                    System.Windows.Forms.Application.DoEvents()
                Loop
                Do Until WebDocumentCompleted = True
                    System.Windows.Forms.Application.DoEvents()
                Loop
                System.Threading.Thread.Sleep(100)
                Dim rsvTime As String = ""
                Dim rsvTime2 As String = ""
                Debug.Print("----------------------------------------")
                For Each td0 As HtmlElement In WB.Web.Document.GetElementsByTagName("input")
                    Debug.Print(td0.InnerHtml)
                    ' rsvTime keeps the value of the last input whose name contains rsvTime, and
                    ' rsvTime2 keeps the text of the last td whose HTML contains it, because later
                    ' matches overwrite earlier ones.
                    If InStr(td0.Name, "rsvTime") Then
                        Debug.Print(td0.InnerText)
                        rsvTime = td0.GetAttribute("value")
                    End If
                Next
                For Each td As HtmlElement In WB.Web.Document.GetElementsByTagName("td")
                    Debug.Print(td.InnerHtml)
                    If InStr(td.InnerHtml, "rsvTime") Then
                        Debug.Print(td.InnerText)
                        rsvTime2 = td.InnerText
                    End If
                Next
                Dim Sei As String = ""
                Dim Mei As String = ""
                Dim Kana As String = ""
                ' Sei and Mei come from the inputs whose names contain customerNmSeiKana and
                ' customerNmMeiKana. They are joined without a separator into Kana.
                For Each td1 As HtmlElement In WB.Web.Document.GetElementsByTagName("input")
                    Debug.Print(td1.InnerHtml)
                    If InStr(td1.Name, "customerNmSeiKana") Then
                        Debug.Print(td1.InnerText)
                        Sei = td1.GetAttribute("value")
                    End If
                    If InStr(td1.Name, "customerNmMeiKana") Then
                        Debug.Print(td1.InnerText)
                        Mei = td1.GetAttribute("value")
                    End If
                Next
                Kana = Sei + Mei

                ' This is the same capped wait as in YoyakuDelSB, ending after 1000 passes.
                WebDocumentCompleted = False
                System.Windows.Forms.Application.DoEvents()
                System.Threading.Thread.Sleep(100)
                Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
                    System.Windows.Forms.Application.DoEvents()
                Loop
                Dim cnt As Integer = 0
                Do Until WebDocumentCompleted = True
                    System.Windows.Forms.Application.DoEvents()
                    cnt = cnt + 1
                    If cnt > 1000 Then
                        Exit Do
                    End If
                Loop
                System.Threading.Thread.Sleep(100)
                Debug.Print("----------------------------------------")
            Next
        Next
        ' After all days are done, a message is shown, the code pauses one second, and WB is
        ' hidden and disposed.
        SendMEssageToAttention("予約の削除が完了しました。")
        System.Threading.Thread.Sleep(1000)
        WB.Hide()
        WB.Dispose()
    End Sub

    Private Sub YoyakutourokuEDISON(TantouNo As Integer, startTime As String, OrderID As Integer)

    End Sub

    ''' <summary>
    ''' Opens the reservation database file named after MonthCarenderDate and reads the ID of the
    ''' T_yoyaku row with ID 1. It computes a toggled ID_Num (1 becomes -1, anything else becomes 1)
    ''' and runs an update statement on the ID=1 row. The DataMess window stays shown during the
    ''' work.
    ''' </summary>
    Public Sub Select_OpenOrClosed()
        DataMess.Timer.Enabled = True
        DataMess.Mess1.Text = "稼動日/定休日の設定を行います。"
        My.Application.DoEvents()
        DataMess.Show()
        FileName = MonthCarenderDate

        Dim SQLConnection1 As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand

        SQLConnection1.Close()
        SQLConnection1.Dispose()

        ' The connection string is built as SQL_FN_Dir + "Reserv\" + the date file name +
        ' SQL_FN_Ext.
        SQLConnection1.ConnectionString = SQL_FN_Dir & "Reserv\" & FileName & SQL_FN_Ext
        ' Opening is retried with no limit. Each failure shows the message, passes it to
        ' ChkErrMess and calls ChkSql before the next attempt.
        Do
            Try
                SQLConnection1.Open()
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                My.Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop
        cmd.Connection = SQLConnection1

        cmd.CommandText = "SELECT ID FROM T_yoyaku WHERE ID=1"
        Dim ID_Num As Integer
        Try
            ' When no row has ID 1, ExecuteScalar returns Nothing, which converts to 0, and the
            ' toggle then yields 1. If the query throws, ID_Num also stays 0.
            ID_Num = cmd.ExecuteScalar
        Catch ex As Exception
            MsgBox(ex.Message)
            ChkErrMess(ex.Message)
        End Try
        If ID_Num = 1 Then
            ID_Num = -1
        Else
            ID_Num = 1
        End If
        Try
            cmd.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
            ChkErrMess(ex.Message)
        End Try
        cmd.CommandText = "update T_yoyaku set [ID] =idnum where ID=1"
        Try
            cmd.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
            ChkErrMess(ex.Message)
        End Try
        ' After closing and disposing, the DataMess timer is stopped, the window hidden, its text
        ' cleared and cancellation requested on its BackgroundWorker1.
        SQLConnection1.Close()
        SQLConnection1.Dispose()
        cmd.Dispose()
        DataMess.Timer.Enabled = False
        DataMess.Hide()
        DataMess.Mess1.Text = ""
        DataMess.BackgroundWorker1.CancelAsync()

    End Sub

    ''' <summary>
    ''' While Order is visible, a date selection is ignored. Otherwise the calendar is disabled and
    ''' the cover shown while the day's reservation data loads.
    ''' </summary>
    Private Sub Calendar_DateSelected(sender As Object, e As DateRangeEventArgs) Handles Calendar.DateSelected
        If Order.Visible = True Then
            Order.Visible = True
            Exit Sub
        End If

        Calendar.Enabled = False
        Cover_Show("予約表")
        Refresh()
        My.Application.DoEvents()
        ' Converting through ToShortDateString and back with CDate leaves only the date, with no
        ' time of day.
        MonthCarenderDate = CDate(Calendar.SelectionRange.Start.Date.ToShortDateString)
        LblDate.Text = MonthCarenderDate
        LblYoubi.Text = Calendar.SelectionRange.Start.Date.ToString("dddd")
        Dim CarenderDate2 As Date = CDate(Calendar.SelectionRange.End.Date.ToShortDateString)
        ReadReservData(False)

        ' When RetryCount is 3 after ReadReservData, the handler returns here, before the time
        ' check and before the controls and the calendar are enabled.
        If RetryCount = 3 Then
            Exit Sub
        End If

        ' 時刻チェック runs only when the selected start date is today.
        If CDate(System.DateTime.Now.Date) = Calendar.SelectionStart.Date Then
            時刻チェック()
        End If
        Open.Enabled = True
        CloseTime.Enabled = True
        Span.Enabled = True
        ChgTimeTable.Enabled = True
        ' A past date is replaced by today, in both MonthCarenderDate and the calendar selection,
        ' after a message is shown.
        If MonthCarenderDate < System.DateTime.Now.Date Then
            SendMEssageToAttention("予約表をご確認ください。" & vbCrLf & vbCrLf & "予約表の日付を変更する必要があります。")
            MonthCarenderDate = System.DateTime.Now.Date
            Calendar.SelectionStart = System.DateTime.Now.Date
            Calendar.SelectionEnd = System.DateTime.Now.Date
            MyBase.Show()
        End If

        PictureBox1.Visible = False
        Calendar.Enabled = True

    End Sub


    Private Sub Page_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Page.TextChanged

    End Sub

    ''' <summary>
    ''' Moves to the next page, wrapping around at the ends. For example, with Page_Max at 3, page 3
    ''' becomes 4, which wraps to "1". Val treats non-numeric text as 0. The page is then
    ''' redisplayed with unpadded year, month and day strings, so month 3 is passed as "3".
    ''' </summary>
    Private Sub PageP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageP.Click

        Page.Text = Val(Page.Text) + 1
        If Val(Page.Text) > Page_Max Then
            Page.Text = "1"
        End If
        If Val(Page.Text) < 1 Then
            Page.Text = Page_Max
        End If

        Dim YYYY = Calendar.SelectionRange.Start.Year.ToString()
        Dim MM = Calendar.SelectionRange.Start.Month.ToString()
        Dim DD = Calendar.SelectionRange.Start.Day.ToString()
        予約ファイル表示(YYYY, MM, DD, Val(Page.Text), True)
    End Sub

    ''' <summary>
    ''' Moves to the previous page with the same wrapping: page 1 becomes 0, which wraps to
    ''' Page_Max.
    ''' </summary>
    Private Sub PageM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageM.Click

        Page.Text = Val(Page.Text) - 1
        If Val(Page.Text) > Page_Max Then
            Page.Text = "1"
        End If
        If Val(Page.Text) < 1 Then
            Page.Text = Page_Max
        End If

        Dim YYYY = Calendar.SelectionRange.Start.Year.ToString()
        Dim MM = Calendar.SelectionRange.Start.Month.ToString()
        Dim DD = Calendar.SelectionRange.Start.Day.ToString()
        予約ファイル表示(YYYY, MM, DD, Val(Page.Text), True)

    End Sub

    ''' <summary>
    ''' The store ID is saved through 店舗ＩＤ保存 first. Then the form and Cover are hidden, settings are
    ''' saved and Order is hidden.
    ''' </summary>
    Public Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じる.Click
        店舗ＩＤ保存()
        Me.Hide()
        Cover.Hide()
        My.Settings.Save()
        Order.Visible = False

    End Sub

    Private Sub TableBindingSource_CurrentChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub DGV_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub

End Class
