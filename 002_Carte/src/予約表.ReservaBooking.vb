' Automates an online reservation site through the browser control exposed as WB.Web to register
' and cancel bookings that mirror this appointment book. Each routine first requires the site ID
' and password boxes to be non-empty, then calls LoginRESERVA and stops with a message box if the
' page text contains the incorrect-credentials wording. Registration fills the add-reservation
' form from the calendar's selected date, the staff code, the customer's katakana name and the
' menu's site ID, then clicks the register button. Cancellation scrapes the page for a link
' matching name or staff, date and time, opens it and clicks the cancel or delete controls. Page
' loads are awaited by pumping Application.DoEvents until ReadyState is Complete and the shared
' WebDocumentCompleted flag, cleared around each navigation, turns True again.
Partial Public Class 予約表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Registers one booking: TantouNo selects the staff code in set担当者.edison, and MenuID + 1
    ''' selects the site's menu ID in inpレジ.RESERVAID. startTime is read positionally as "hh:mm:ss",
    ''' so the hour comes from characters 0–1, the minutes from characters 3–4 and the seconds from
    ''' the last two characters.
    ''' </summary>
    Private Sub YoyakuTourokuRESERVA(ByVal TantouNo As Integer, ByVal startTime As String, ByVal MenuID As Integer)
        If Len(RES_ID.Text) = 0 Or Len(RES_Pass.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        Dim Year1 As String
        Dim Month1 As String
        Dim Day1 As String
        Dim hiduke As String
        Dim i As Integer
        Dim tantou As String
        Dim sttimehh2 As String
        Dim sttimemm2 As String
        Dim sttimess2 As String
        Dim kokkana As String
        Dim FirstNamePosition As Integer
        Dim Firstname As String
        Dim LastNamePosition As Integer
        Dim Lastname As String
        Dim j As Integer

        ' The date comes from the start of the calendar selection, and the month and day are
        ' zero-padded, so month 3 becomes "03".
        Year1 = Calendar.SelectionRange.Start.Date.Year.ToString
        Month1 = Calendar.SelectionRange.Start.Date.Month.ToString
        If Len(Month1) = 1 Then
            Month1 = "0" & Month1
        End If
        Day1 = Calendar.SelectionRange.Start.Date.Day.ToString
        If Len(Day1) = 1 Then
            Day1 = "0" & Day1
        End If
        hiduke = Year1 & Month1 & Day1
        ' i counts time-field misses across refills of the form, and is reset only when it passes
        ' the retry limit below.
        i = 0
        WB.Show()
        Application.DoEvents()
        LoginRESERVA()

' Jump target after more than ten misses: login is not repeated, but the login-failure text is
' checked again and both pages are reloaded.
Retry:
        If InStr(WB.Web.Document.Body.InnerText, "正しくありません") Then
            MsgBox("ログインが失敗しました。メールアドレスまたはパスワードを確認してください。")
            Exit Sub
        End If
        ' The flag is cleared so that the second wait loop ends only after a completion event for
        ' this navigation, not for an earlier one.
        WebDocumentCompleted = False
        WB.Web.Navigate("https://reserva.be/rsv/reservations/calendar")
        While WB.Web.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While
        While WebDocumentCompleted = False
            Application.DoEvents()
        End While
        Threading.Thread.Sleep(100)
        ' Opens the add-reservation list form, whose callback returns to the calendar page after
        ' submission.
        WB.Web.Navigate("https://reserva.be/rsv/reservations?mode=list_add&callback_url=https://reserva.be/rsv/reservations/calendar")
        WebDocumentCompleted = False
        While WB.Web.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While
        While WebDocumentCompleted = False
            Application.DoEvents()
        End While
        Threading.Thread.Sleep(100)
        tantou = set担当者.edison(TantouNo).Text
        ' For "09:30:00", the hour is "09", the minutes are Right("09:30", 2) = "30" and the
        ' seconds are "00".
        sttimehh2 = startTime.Substring(0, 2)
        If Len(sttimehh2) = 1 Then
            sttimehh2 = "0" & sttimehh2
        End If
        sttimemm2 = Strings.Right(startTime.Substring(0, 5), 2)
        If Len(sttimemm2) = 1 Then
            sttimemm2 = "0" & sttimemm2
        End If
        sttimess2 = Strings.Right(startTime, 2)
        If Len(sttimess2) = 1 Then
            sttimess2 = "0" & sttimess2
        End If
        ' The customer name is converted to katakana and split at the first ASCII space, or else
        ' at the first full-width space, so "あい うえ" gives "アイ" and "ウエ". A name with no space is
        ' used whole as the first part, and "サマ" becomes the second part.
        kokkana = StrConv(Data顧客.なまえ.Text, VbStrConv.Katakana)

        FirstNamePosition = kokkana.IndexOf(" ")
        LastNamePosition = kokkana.IndexOf("　")
        Firstname = ""
        Lastname = ""
        If FirstNamePosition <> -1 Then
            Firstname = kokkana.Substring(0, FirstNamePosition)
            Lastname = kokkana.Substring(FirstNamePosition + 1)
        ElseIf LastNamePosition <> -1 Then
            Firstname = kokkana.Substring(0, LastNamePosition)
            Lastname = kokkana.Substring(LastNamePosition + 1)
        Else
            Firstname = kokkana
            Lastname = "サマ"
        End If
        Application.DoEvents()

        'ID入力
Syouhin:
        ' Jump target for refilling the form. The select named rsv_svd_no is focused and its value
        ' set, with short sleeps and DoEvents between steps to give the page time to process each
        ' change.
        For Each element As HtmlElement In WB.Web.Document.GetElementsByTagName("select")
            Select Case element.GetAttribute("Name")
                Case "rsv_svd_no"
                    element.Focus()
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                    Debug.Print(inpレジ.RESERVAID(MenuID + 1).Text)
                    element.SetAttribute("value", inpレジ.RESERVAID(MenuID + 1).Text)
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
            End Select
        Next
        WB.Web.Document.All.Item("rsv_stf_cd").SetAttribute("value", tantou)
        Application.DoEvents()
        ' The date is rebuilt with slashes, for example 2024/03/05, which is the form the date
        ' field receives.
        hiduke = Year1 & "/" & Month1 & "/" & Day1
        WB.Web.Document.All.Item("rsv_data").SetAttribute("value", hiduke)
        Application.DoEvents()
        WB.Web.Document.All.Item("rsv_data_timehh_st").SetAttribute("value", sttimehh2)
        Application.DoEvents()
        ' The one-second pause sits between the hour and minute fields, the two values that are
        ' checked afterwards to decide whether to retry.
        Threading.Thread.Sleep(1000)
        WB.Web.Document.All.Item("rsv_data_timemm_st").SetAttribute("value", sttimemm2)
        Application.DoEvents()
        Debug.Print(WB.Web.Document.All.Item("rsv_data_timemm_st").GetAttribute("value"))
        Debug.Print(WB.Web.Document.All.Item("rsv_data_timehh_st").GetAttribute("value"))
        Application.DoEvents()
        Threading.Thread.Sleep(100)
        ' Inputs are matched by their Name attribute: the part of the name before the space goes
        ' into kok_sai_kana, the part after it into kok_mei_kana, and a fixed telephone number
        ' into kok_tel.
        For Each element1 As HtmlElement In WB.Web.Document.GetElementsByTagName("input")
            Select Case element1.GetAttribute("Name")
                Case "kok_sai_kana"
                    element1.Focus()
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                    element1.SetAttribute("value", Firstname)
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                Case "kok_mei_kana"
                    element1.Focus()
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                    element1.SetAttribute("value", Lastname)
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                Case "kok_tel"
                    element1.Focus()
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                    element1.SetAttribute("value", "0312345678")
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
            End Select
        Next
        ' j records the miss count before this check, so that i > j means this pass left at least
        ' one time field empty.
        j = i
        Try
            ' Each empty time field adds one miss, so a single pass can add two. An exception
            ' while reading the fields is swallowed and counts as no miss.
            If WB.Web.Document.All.Item("rsv_data_timemm_st").GetAttribute("value") = "" Then
                Debug.Print("Retry Fun")
                i = i + 1
            End If
            If WB.Web.Document.All.Item("rsv_data_timehh_st").GetAttribute("value") = "" Then
                Debug.Print("Retry Zi")
                i = i + 1
            End If
        Catch ex As Exception

        End Try
        ' More than ten misses restarts from the calendar page. A miss on this pass refills the form
        ' from Syouhin. Either way submission waits until both time fields hold values.
        If i > 10 Then
            i = 0
            GoTo Retry
        End If
        If i > j Then GoTo Syouhin
        Application.DoEvents()
        ' Only the first input whose value is the register label is clicked. If none is found,
        ' nothing is submitted, but the page-load wait below still runs.
        For Each element2 As HtmlElement In WB.Web.Document.Body.GetElementsByTagName("INPUT")
            '予約登録するボタンをクリック
            If element2.GetAttribute("value") = "登録する" Then
                element2.InvokeMember("click")
                Debug.Print("Clicked")
                Exit For
            End If
        Next
        ' After submission the code waits for the resulting page load, so the caller resumes only
        ' after the site has answered.
        WB.TopMost = False
        Application.DoEvents()
        WebDocumentCompleted = False
        While WB.Web.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While
        While WebDocumentCompleted = False

            Application.DoEvents()
        End While

    End Sub

    ''' <summary>
    ''' Cancels the booking for the current customer. KokNum 0 returns at once, and the staff code
    ''' is taken from SelectStylistNum rather than from a parameter. Links are searched on whatever
    ''' page is loaded after login, without navigating to the calendar first.
    ''' </summary>
    Private Sub YoyakuDelRESERVA(ByVal KokNum As Integer, ByVal StTime As String, ByVal Zikan As String)
        If Len(RES_ID.Text) = 0 Or Len(RES_Pass.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        If KokNum = 0 Then Exit Sub
        Dim tantou As String
        Dim sttimehh2 As String
        Dim sttimemm2 As String
        Dim kokkana As String
        Dim FirstNamePosition As Integer
        Dim Firstname As String
        Dim LastNamePosition As Integer
        Dim Lastname As String
        Dim index As Integer
        Dim fullkokname As String
        Dim oterlen As String
        Dim putURI As String
        Dim metaHtml As String
        Application.DoEvents()
        LoginRESERVA()
        If InStr(WB.Web.Document.Body.InnerText, "正しくありません") Then
            MsgBox("ログインが失敗しました。メールアドレスまたはパスワードを確認してください。")
            Exit Sub
        End If
        Threading.Thread.Sleep(1000)
        tantou = set担当者.edison(SelectStylistNum).Text
        ' Zikan is read as "hh:mm", so "10:15" gives hour "10" and minutes "15".
        sttimehh2 = Zikan.Substring(0, 2)
        If Len(sttimehh2) = 1 Then
            sttimehh2 = "0" & sttimehh2
        End If
        sttimemm2 = Strings.Right(Zikan, 2)
        If Len(sttimemm2) = 1 Then
            sttimemm2 = "0" & sttimemm2
        End If
        kokkana = StrConv(Data顧客.なまえ.Text, VbStrConv.Katakana)

        FirstNamePosition = kokkana.IndexOf(" ")
        LastNamePosition = kokkana.IndexOf("　")
        Firstname = ""
        Lastname = ""
        If FirstNamePosition <> -1 Then
            Firstname = kokkana.Substring(0, FirstNamePosition)
            Lastname = kokkana.Substring(FirstNamePosition + 1)
        ElseIf LastNamePosition <> -1 Then
            Firstname = kokkana.Substring(0, LastNamePosition)
            Lastname = kokkana.Substring(LastNamePosition + 1)
        Else
            Firstname = kokkana
            Lastname = "サマ"
        End If
        fullkokname = Firstname & " " & Lastname
        index = 0
        oterlen = ""
        putURI = ""
        metaHtml = ""

        ' A link matches when its text contains the first name part, the second name part, the
        ' hour and the minutes as substrings. The first match is opened and the search stops.
        For Each element As HtmlElement In WB.Web.Document.GetElementsByTagName("a")
            If InStr(element.InnerText, Firstname) Then
                If InStr(element.InnerText, Lastname) Then
                    If InStr(element.InnerText, sttimehh2) Then
                        If InStr(element.InnerText, sttimemm2) Then
                            Debug.Print(element.OuterHtml)
                            Debug.Print(element.GetAttribute("style = ""TEXT-DECORATION: none"" href"))
                            ' The href is cut from the outer HTML. For <a
                            ' href="/rsv/x?a=1&amp;b=2"> the text before '>' minus the closing
                            ' quote is kept. The seven characters 'href="/' are dropped, the site
                            ' root is prefixed, and "&amp;" becomes "&".
                            index = element.OuterHtml.IndexOf(">")
                            oterlen = Strings.Left(element.OuterHtml, index - 1)
                            index = oterlen.IndexOf("href")
                            putURI = Strings.Right(oterlen, Len(oterlen) - index - 7)
                            putURI = "https://reserva.be/" & putURI
                            metaHtml = putURI.Replace("&amp;", "&")
                            WB.Web.Navigate(metaHtml)
                            WbWebWait()
                            Exit For
                        End If
                    End If
                End If
            End If
        Next
        ' This runs only when a link matched above.
        If metaHtml <> "" Then
            ' On the opened reservation page, the first link whose text contains the cancel word
            ' is clicked.
            For Each element1 As HtmlElement In WB.Web.Document.GetElementsByTagName("a")
                If InStr(element1.OuterText, "キャンセル") Then
                    element1.InvokeMember("click")
                    Exit For
                End If
            Next
        End If
        WbWebWait()
        ' After the final wait this form is hidden and WB is disposed, and then the delete
        ' button's caption and image are restored.
        Me.Hide()
        WB.Dispose()
        Application.DoEvents()
        削除.Text = "予約の削除"
        削除.BackgroundImage = My.Resources.ggray_revev
        Threading.Thread.Sleep(1000)
        WB.TopMost = False
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Deletes a calendar entry found by staff name Stuff(Tantouno), the date text Hiduke2 and,
    ''' when KokNum is 0, the time text Zikan. After a delete attempt the code returns to RetryLogin
    ''' for as long as the delete label is still in the page.
    ''' </summary>
    Private Sub YoyakuDelOnlyTimeRESERVA(ByVal KokNum As Integer, ByVal Tantouno As Integer, ByVal Hiduke As String, ByVal Hiduke2 As String, ByVal Hiduke3 As String, ByVal Zikan As String)
        If Len(RES_ID.Text) = 0 Or Len(RES_Pass.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If
        'Stuff[]を元に操作するよう変更《2018/01/09》
        Dim i As Integer
        i = 0
        Dim x As String
        x = ""
        If KokNum = 0 Then
            x = ""
        Else
            x = SeiKana(KokNum)
        End If

        Application.DoEvents()
        LoginRESERVA()
' Retry target after a failed delete: the login-failure text is checked again and the calendar is
' reloaded, but LoginRESERVA is not called again.
RetryLogin:
        If InStr(WB.Web.Document.Body.InnerText, "正しくありません") Then
            MsgBox("ログインが失敗しました。メールアドレスまたはパスワードを確認してください。")
            Exit Sub
        End If
Retry:

        WebDocumentCompleted = False
        ' The calendar load repeats, with no attempt limit, until the page text contains the label
        ' that shows unavailable-slot information.
        WB.Web.Navigate("https://reserva.be/rsv/reservations/calendar")
        '再試行：ステートコンプリートでDoEvents()して予約不可を探す
        WbWebWait()
        If InStr(WB.Web.Document.Body.InnerText, "予約不可情報を表示") = 0 Then
            '取得できていない場合
            Debug.Print("再試行")
            GoTo Retry
        End If

        Dim tantouMei As String
        tantouMei = Stuff(Tantouno)
        Dim index As Integer
        Dim Hinaletter As String
        Dim hiduke22 As String
        index = 0
        Hinaletter = ""
        hiduke22 = ""

        Dim a As String
        a = ""
        Dim TextList() As String
        ' Splitting the body HTML at '<' leaves one tag with its following text per piece, so
        ' TextList(i - 1) is the tag before a match and i + 1 and i + 2 are the tags after it. The
        ' loops start at 1 because piece 0 is the text before the first '<'.
        TextList = WB.Web.Document.Body.OuterHtml.Split(New Char() {CType("<", Char)})
        Debug.Print(WB.Web.Document.Body.OuterHtml)
        ' This branch matches a stf_name piece containing the staff name, with the date in the
        ' next piece. YoyakuDelete always passes 0 and so uses the time-based branch below.
        If KokNum <> 0 Then
            For i = 1 To TextList.Length() - 1
                If InStr(TextList(i), "stf_name") Then
                    If InStr(TextList(i), tantouMei) Then
                        If InStr(TextList(i + 1), Hiduke2) Then
                            index = TextList(i - 1).IndexOf("href")
                            hiduke22 = Strings.Right(Hinaletter, Len(Hinaletter) - index - 7)
                            hiduke22 = "https://reserva.be/" & hiduke22
                            a = hiduke22.Replace("&amp;", "&")
                            WB.Web.Navigate(a)
                        End If
                    End If
                End If
            Next
        Else
            ' The time-based branch needs the staff name and the time in the same piece and the
            ' date two pieces later. The preceding piece is expected to be the anchor tag.
            For i = 1 To TextList.Length() - 1
                Debug.Print(TextList(i))
                If InStr(TextList(i), tantouMei) Then
                    If InStr(TextList(i), Zikan) Then
                        If InStr(TextList(i + 2), Hiduke2) Then
                            Debug.Print(TextList(i - 2))
                            Debug.Print(TextList(i - 1))
                            Debug.Print(TextList(i))
                            Debug.Print(TextList(i + 1))
                            Debug.Print(TextList(i + 2))
                            ' For the preceding piece a href="/rsv/x?a=1&amp;b=2">, cutting before
                            ' '>' minus one character drops the quote. "href" is found at index 2,
                            ' so 2 + 7 = 9 leading characters ('a href="/') are removed, leaving
                            ' rsv/x?a=1&amp;b=2.
                            index = TextList(i - 1).IndexOf(">")
                            Hinaletter = Strings.Left(TextList(i - 1), index - 1)
                            index = Hinaletter.IndexOf("href")
                            ' A preceding tag without href is skipped, and the scan continues with
                            ' later pieces.
                            If index <> -1 Then
                                hiduke22 = Strings.Right(Hinaletter, Len(Hinaletter) - index - 7)
                                hiduke22 = "https://reserva.be/" & hiduke22
                                a = hiduke22.Replace("&amp;", "&")
                                WB.Web.Navigate(a)
                                WbWebWait()
                                Exit For
                            End If
                        End If

                    End If
                End If
            Next
        End If
        Threading.Thread.Sleep(1000)
        Application.DoEvents()
        Dim hen1 As HtmlElementCollection

        ' If reading the input collection throws, a message about the page layout is shown and the
        ' deletion is abandoned.
        Try
            hen1 = WB.Web.Document.GetElementsByTagName("input")
        Catch ex As Exception
            MsgBox("レゼルバのページの構成が変わったために解釈ができません。")
            Exit Sub
        End Try
        カルテ.Enabled = False
        WB.Show()
        WB.AllFormMin()
        ' The first input labelled with the delete word is clicked, with an Enter keystroke queued
        ' through SendKeys beforehand. Then every element of the document is scanned, and the
        ' first one whose text contains "OK" is clicked in the same way.
        For Each ele1 As HtmlElement In hen1
            If ele1.GetAttribute("value") = "削除する" Then
                Debug.Print("クリックシーケンス開始")
                SendKeys.Send("{ENTER}")
                ele1.InvokeMember("click")
                Application.DoEvents()
                For Each ele2 As HtmlElement In WB.Web.Document.All
                    Application.DoEvents()
                    If InStr(ele2.InnerText, "OK") Then
                        SendKeys.Send("{ENTER}")
                        ele2.InvokeMember("click")
                        Debug.Print("クリックしました")
                        カルテ.Enabled = True
                        WbWebWait()
                        Exit For
                    End If
                Next
                Exit For
            End If
        Next
        Application.DoEvents()
        Threading.Thread.Sleep(100)
        ' If the delete label is still in the page text, the deletion is treated as failed and the
        ' whole sequence repeats from RetryLogin.
        If InStr(WB.Web.Document.Body.InnerText, "削除する") Then
            Debug.Print("レゼルバ削除中　削除が失敗しました。再試行します。")
            GoTo RetryLogin
        End If
        カルテ.Enabled = True
        WbWebWait()

    End Sub


    ''' <summary>
    ''' Deletes one appointment on both booking targets unless SAB is set. YoyakuMailTimer is
    ''' stopped for the whole operation and restarted afterwards, and the calendar is then refreshed
    ''' through Calendar_DateSelected.
    ''' </summary>
    Private Sub YoyakuDelete(ByVal KokNum As Integer, ByVal Koknamae As String, ByVal Hiduke As String, ByVal Hiduke2 As String, ByVal Hiduke3 As String, ByVal Zikan As String)

        If SAB Then Exit Sub
        WB.Show()
        Application.DoEvents()
        YoyakuMailTimer.Enabled = False
        TimWebElabled_True("予約削除中")
        Dim TimeRep As String
        ' The hour is taken without its leading zero: "09:30" → "09" → Val gives 9 → Str gives "
        ' 9" → Trim gives "9", and appending Right(Zikan, 3) = ":30" gives "9:30".
        TimeRep = Strings.Left(Zikan, 2)
        TimeRep = Trim(Str(Val(TimeRep)))
        TimeRep = TimeRep & Strings.Right(Zikan, 3)
        YoyakuDelSB(KokNum, Koknamae, Hiduke, TimeRep)
        ' The site-side deletion receives KokNum 0, so it matches by staff, date and time only,
        ' using the unmodified Zikan and the currently selected stylist.
        YoyakuDelOnlyTimeRESERVA(0, SelectStylistNum, Hiduke, Hiduke2, Hiduke3, Zikan)
        Order.Visible = False
        TimWebElabled_False()
        YoyakuMailTimer.Enabled = True
        Calendar_DateSelected(Nothing, Nothing)
        WB.Hide()
        WB.Dispose()
    End Sub

End Class
