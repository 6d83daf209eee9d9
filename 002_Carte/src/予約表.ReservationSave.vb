' Saves edits from the reservation grid into the T_yoyaku table of a per-file SQL Server database,
' and registers bookings or staff days off as unavailable time on a reservation website through
' the WB browser form. Both save routines read the edited cell's row and column from the DGVROW
' and DGVCOL text boxes. They find the timetable key through the row number held in column 0 and
' run parameterized UPDATEs keyed on 時間割. YoyakuTouroku builds an eight-digit date and a katakana
' name, then calls the web routine and the SB routine before redrawing the calendar. The web
' routines log in, open the unavailable-time form, fill fields by element id and press its
' register button, so each step depends on WB's page having finished loading.
Partial Public Class 予約表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves one cell. When SetName is True it writes the name cell into column 顧客名N, where N =
    ''' DGVcc \ 2, so DGVcc = 5 gives 顧客名2. Otherwise it writes the cell to the right into the
    ''' column named by that grid column's header text.
    ''' </summary>
    Private Sub 予約ファイル保存(SetName As Boolean)
        Dim DGVrc As Integer
        Dim DGVcc As Integer
        ' Val returns 0 for empty or non-numeric text, so a blank DGVROW or DGVCOL resolves to row
        ' or column 0.
        DGVrc = Val(DGVROW.Text)
        DGVcc = Val(DGVCOL.Text)
        Dim ColumnName As String
        Dim 時間割 As String
        ColumnName = DGV.Columns(DGVcc).HeaderCell.Value
        時間割 = DGV.Columns(DGVcc + 1).HeaderCell.Value
        Dim hayaShiji As String
        ' Column 0 of the edited row holds a 1-based row number, and column 1 of that row holds
        ' the 時間割 key used in the WHERE clause.
        hayaShiji = DGV(0, DGVrc).Value

        ' Starts the progress display, and DoEvents lets it repaint before the blocking database
        ' work.
        DataMess.Timer.Enabled = True
        My.Application.DoEvents()

        Dim sscnb As New SqlClient.SqlConnection
        Dim Cmd As New SqlClient.SqlCommand

        sscnb.Close()
        sscnb.Dispose()

        ' The database is chosen by FileName, so each file name maps to its own database under the
        ' Reserv folder.
        sscnb.ConnectionString = SQL_FN_Dir & "Reserv\" + FileName & SQL_FN_Ext

100:
        ' A failed Open reports the error, runs ChkSql and jumps back here with no retry count, so
        ' the method returns only after a connection succeeds.
        Try
            sscnb.Open()
        Catch ex As Exception
            ChkErrMess(ex.Message)
            ChkSql()
            My.Application.DoEvents()
            GoTo 100
        End Try

        Cmd.Connection = sscnb

        Cmd.CommandText = "update T_yoyaku set "
        Dim JIKANWARI As String
        Try
            ' For hayaShiji "3" this reads DGV(1, 2). A non-numeric value or out-of-range row
            ' lands in the Catch, which releases the connection, hides the progress display and
            ' rethrows to the caller.
            JIKANWARI = Me.DGV(1, Int(hayaShiji) - 1).Value.ToString
        Catch
            sscnb.Close()
            sscnb.Dispose()
            Cmd.Dispose()
            DataMess.Timer.Enabled = False
            DataMess.Hide()
            DataMess.Mess1.Text = ""
            Throw
        End Try

        If SetName = True Then
            ' Str puts a leading space before positive numbers, and Trim removes it so the column
            ' name has no gap.
            Cmd.CommandText = Cmd.CommandText & "顧客名" + Trim(Str(DGVcc \ 2)) & " = @Value"

            Cmd.CommandText = Cmd.CommandText + " where 時間割 = @Jikanwari"
            ' Convert.ToString turns an empty (Nothing) cell into an empty string, so a cleared
            ' name is saved as "" rather than raising an error.
            Cmd.Parameters.AddWithValue("@Value", Convert.ToString(Me.DGV(DGVcc, DGVrc).Value))
            Cmd.Parameters.AddWithValue("@Jikanwari", JIKANWARI)
        Else

            ' The column name comes from grid header text and is concatenated, so headers must
            ' match T_yoyaku column names. Only the values are passed as parameters.
            Cmd.CommandText = Cmd.CommandText & 時間割 & " = @Value"

            Cmd.CommandText = Cmd.CommandText + " where 時間割 = @Jikanwari"
            Cmd.Parameters.AddWithValue("@Value", Trim(Convert.ToString(Me.DGV(DGVcc + 1, DGVrc).Value)))
            Cmd.Parameters.AddWithValue("@Jikanwari", JIKANWARI)
        End If
        Debug.Print(Cmd.CommandText)

        Try
            ' A failed UPDATE is shown and logged, then cleanup still runs, so the caller never
            ' sees the database error.
            Cmd.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
            ChkErrMess(ex.Message)
        End Try

        sscnb.Close()
        sscnb.Dispose()
        Cmd.Dispose()

        DataMess.Timer.Enabled = False
        DataMess.Hide()
        DataMess.Mess1.Text = ""
        ' CancelAsync only signals DataMess's background worker; the worker itself has to notice
        ' the request.
        DataMess.BackgroundWorker1.CancelAsync()
        DataMess.Mess1.Text = ""

    End Sub
    ''' <summary>
    ''' Performs both updates of 予約ファイル保存 in sequence on one connection and command: first the 顧客名N
    ''' column, then the column named by the next header.
    ''' </summary>
    Private Sub 予約ファイル保存2()
        Dim DGVrc As Integer
        Dim DGVcc As Integer
        DGVrc = Val(DGVROW.Text)
        DGVcc = Val(DGVCOL.Text)
        Dim ColumnName As String
        Dim 時間割 As String
        ColumnName = DGV.Columns(DGVcc).HeaderCell.Value
        時間割 = DGV.Columns(DGVcc + 1).HeaderCell.Value
        Dim hayaShiji As String
        hayaShiji = DGV(0, DGVrc).Value

        DataMess.Timer.Enabled = True

        Dim sscnb As New SqlClient.SqlConnection
        Dim Cmd As New SqlClient.SqlCommand

        Dim JIKANWARI As String

        sscnb.Close()
        sscnb.Dispose()

        sscnb.ConnectionString = SQL_FN_Dir & "Reserv\" + FileName & SQL_FN_Ext

100:
        Try
            sscnb.Open()
        Catch ex As Exception
            ChkErrMess(ex.Message)
            ChkSql()
            My.Application.DoEvents()
            GoTo 100
        End Try

        Try
            JIKANWARI = Me.DGV(1, Int(hayaShiji) - 1).Value.ToString
        Catch
            sscnb.Close()
            sscnb.Dispose()
            Cmd.Dispose()
            DataMess.Timer.Enabled = False
            DataMess.Hide()
            DataMess.Mess1.Text = ""
            Throw
        End Try

        Cmd.Connection = sscnb

        Cmd.CommandText = "update T_yoyaku set "

        Cmd.CommandText = Cmd.CommandText & "顧客名" + Trim(Str(DGVcc \ 2)) & " = @Value"

        Cmd.CommandText = Cmd.CommandText + " where 時間割 = @Jikanwari"
        Cmd.Parameters.AddWithValue("@Value", Convert.ToString(Me.DGV(DGVcc, DGVrc).Value))
        Cmd.Parameters.AddWithValue("@Jikanwari", JIKANWARI)

        Debug.Print(Cmd.CommandText)

        Try
            Cmd.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
            ChkErrMess(ex.Message)
        End Try

        Cmd.CommandText = "update T_yoyaku set "
        ' Clearing is required because reusing the command would otherwise add a second @Value and
        ' @Jikanwari to the same statement.
        Cmd.Parameters.Clear()

        Cmd.CommandText = Cmd.CommandText & 時間割 & " = @Value"
        ' If the time cell cannot be read or trimmed, an empty string is saved instead of aborting
        ' the second update.
        Dim はやしじりょう As String
        はやしじりょう = ""
        Try
            はやしじりょう = Trim(Me.DGV(DGVcc + 1, DGVrc).Value)
        Catch ex As Exception
            はやしじりょう = ""
        End Try
        Cmd.CommandText = Cmd.CommandText + " where 時間割 = @Jikanwari"
        Cmd.Parameters.AddWithValue("@Value", はやしじりょう)
        Cmd.Parameters.AddWithValue("@Jikanwari", JIKANWARI)

        Debug.Print(Cmd.CommandText)

        Try
            Cmd.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
            ChkErrMess(ex.Message)
        End Try

        sscnb.Close()
        sscnb.Dispose()
        Cmd.Dispose()

        DataMess.Timer.Enabled = False
        DataMess.Hide()
        DataMess.Mess1.Text = ""
    End Sub
    ''' <summary>
    ''' Exits at once when SAB is True. Without a staff ID in set担当者.hpb(TantouNo), it opens the
    ''' staff settings form with that field highlighted and stops before any web work.
    ''' </summary>
    Private Sub YoyakuTouroku(TantouNo As Integer, startTime As String, OrderID As Integer)
        If SAB = True Then Exit Sub

        SendMEssageToAttention("予約サイトへの登録を開始します。")

        WB.Show()
        WB.Web.ScriptErrorsSuppressed = True
        Application.DoEvents()

        If Len(set担当者.hpb(TantouNo).Text) = 0 Then
            MsgBox("担当IDが登録されていません。確認してください。")
            set担当者.Show()
            set担当者.hpb(TantouNo).BackColor = SystemColors.Info
            Exit Sub
        End If

        ' The mail timer is paused while the browser is busy registering and restarted afterwards.
        Me.YoyakuMailTimer.Enabled = False
        TimWebElabled_True("予約登録中")
        Dim yy, mm, dd, dd2, Name As String
        yy = Me.Calendar.SelectionRange.Start.Date.Year.ToString
        mm = Me.Calendar.SelectionRange.Start.Date.Month.ToString
        ' Pads month and day to two digits, so month 3, day 5 become "03" and "05" and dd2 is
        ' always eight digits.
        If Len(mm) = 1 Then mm = "0" & mm
        dd = Me.Calendar.SelectionRange.Start.Date.Day.ToString
        If Len(dd) = 1 Then dd = "0" & dd


        dd2 = yy + mm + dd
        ' The customer name is sent to the site converted to katakana.
        Name = StrConv(Data顧客.なまえ.Text, VbStrConv.Katakana)

        ' The web routine receives OrderID + 1 as its menu index, while YoyakuTourokuSB receives
        ' OrderID unchanged.
        Call YoyakuTourokuOnlyTimeRESERVA(Name, TantouNo, dd2, startTime, OrderID + 1)
        Application.DoEvents()
        Call YoyakuTourokuSB(Name, TantouNo, dd2, startTime, OrderID)
        Application.DoEvents()
        TimWebElabled_False()
        Me.YoyakuMailTimer.Enabled = True
        ' Re-runs the date-selection handler so the grid reloads for the current day.
        Calendar_DateSelected(Nothing, Nothing)

        WB.Hide()
        WB.Dispose()

    End Sub
    ''' <summary>
    ''' Blocks the selected date from 00:00 to 24:00 on the site once for each index ii whose
    ''' Stuff(ii) is non-empty. It uses set担当者.edison(ii) as the staff code and keeps this form
    ''' disabled meanwhile.
    ''' </summary>
    Private Sub YasumiTourokuRESERVA()
        Me.Enabled = False
        SendMEssageToAttention("レゼルバの予約不可登録で店休日を設定します。")
        If Len(Me.RES_ID.Text) = 0 Or Len(Me.RES_Pass.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Me.Enabled = True
            Exit Sub
        End If
        Dim yy, mm, dd, dd2 As String
        Dim SBID As Integer
        yy = Me.Calendar.SelectionRange.Start.Date.Year.ToString
        mm = Me.Calendar.SelectionRange.Start.Date.Month.ToString
        If Len(mm) = 1 Then mm = "0" & mm
        dd = Me.Calendar.SelectionRange.Start.Date.Day.ToString
        If Len(dd) = 1 Then dd = "0" & dd

        dd2 = yy + mm + dd
        SBID = 0

        WB.Show()
        Application.DoEvents()

        Call LoginRESERVA()
        ' Login failure is detected only by that phrase appearing in the page text after
        ' LoginRESERVA.
        If InStr(WB.Web.Document.Body.InnerText, "正しくありません") Then
            MsgBox("ログインが失敗しました。メールアドレスまたはパスワードを確認してください。")
            Me.Enabled = True
            Exit Sub
        End If

        For ii = 1 To KaikeiKoumokuMax
            Application.DoEvents()
            If Len(Stuff(ii)) > 0 Then
1000:           WB.Web.Navigate("https://reserva.be/rsv/reservations?mode=list_Hdy_add&callback_url=https://reserva.be/rsv/reservations/calendar")
                Call WbWebWait()
1001:
                ' If the staff field is not on the page yet, the loop navigates to the form again,
                ' with no limit on attempts.
                Try
                    WB.Web.Document.All("hdy_stf_cd").SetAttribute("value", set担当者.edison(ii).Text)
                Catch ex As Exception
                    GoTo 1000
                End Try
                Application.DoEvents()
                ' The site expects slash-separated dates, so dd2 is rebuilt as yyyy/mm/dd here.
                dd2 = yy + "/" + mm + "/" + dd

                WB.Web.Document.All("hdy_stdate").SetAttribute("value", dd2)
                WB.Web.Document.All("hdy_eddate").SetAttribute("value", dd2)
                Application.DoEvents()
                ' Short sleeps with DoEvents between field writes give the page's scripts time to
                ' react to each value.
                Threading.Thread.Sleep(100)
                WB.Web.Document.All("hdy_sttime_hh").SetAttribute("value", "00")
                Application.DoEvents()
                Threading.Thread.Sleep(100)
                WB.Web.Document.All("hdy_sttime_mm").SetAttribute("value", "00")
                Application.DoEvents()
                Try
                    WB.Web.Document.All("hdy_edtime_hh").SetAttribute("value", "24")
                Catch ex As Exception
                    ' A failure on the end-hour field jumps back to 1001 and refills every field
                    ' without reloading the page.
                    GoTo 1001
                End Try

                Application.DoEvents()
                Threading.Thread.Sleep(100)
                WB.Web.Document.All("hdy_edtime_mm").SetAttribute("value", "00")
                Application.DoEvents()
                Threading.Thread.Sleep(100)

                Application.DoEvents()
                For Each tag As HtmlElement In WB.Web.Document.Body.GetElementsByTagName("INPUT")

                    ' The register button is matched by both its class and its caption, and only
                    ' the first match is clicked.
                    If tag.GetAttribute("classname") = "btn decision" Then
                        If tag.GetAttribute("value") = "登録する" Then
                            tag.InvokeMember("click")
                            Debug.Print("Clicked")
                            Application.DoEvents()
                            Threading.Thread.Sleep(100)
                            Application.DoEvents()
                            Threading.Thread.Sleep(100)
                            Application.DoEvents()
                            Threading.Thread.Sleep(100)
                            Exit For
                        End If
                    End If

                Next tag

                WB.TopMost = False

                Application.DoEvents()
                ' Busy-waits with DoEvents until the browser reports Complete and
                ' WebDocumentCompleted is True, before the next staff member's page is loaded.
                While WB.Web.ReadyState <> WebBrowserReadyState.Complete
                    Application.DoEvents()
                End While
                While WebDocumentCompleted = False
                    Application.DoEvents()
                End While

            End If

        Next

        WB.Hide()
        WB.Dispose()

        Me.Enabled = True

    End Sub
    ''' <summary>
    ''' Registers one booking as unavailable time, whose end equals start plus
    ''' ReziSezyutuZikan(MenuID) minutes, with the name and ReziKoumoku menu in the memo.
    ''' </summary>
    Private Sub YoyakuTourokuOnlyTimeRESERVA(Shimei As String, TantouNo As Integer, hiduke As String, startTime As String, MenuID As Integer)
        Dim karinSei As String = ""

        If Len(Me.RES_ID.Text) = 0 Or Len(Me.RES_Pass.Text) = 0 Then
            SendMEssageToAttention("ID、Passが未設定です。")
            Exit Sub
        End If

        Dim Tyoutei As String

        Tyoutei = ReziSezyutuZikan(MenuID)
        Dim Mebyu As String = ReziKoumoku(MenuID)

        Dim SoubiName As String = ""

        Dim SBID As Integer
        SBID = 0

        Dim end_time_hh As String
        Dim end_time_mi As String
        Dim SS As String
        Dim SM As String

        ' startTime must have at least five characters in HH:MM form. For "09:30" this gives SS
        ' "09" and SM "30".
        SS = startTime.Substring(0, 2)
        If Len(SS) = 1 Then SS = "0" & SS
        SM = Microsoft.VisualBasic.Right(startTime.Substring(0, 5), 2)
        If Len(SM) = 1 Then SM = "0" & SM

        Dim SM2 As Integer
        Dim Syuusan As Integer
        Dim Banzan As Integer
        ' With duration 90 and SM 30: SM2 = 120, Syuusan = 2, Banzan = 0, so the end time is
        ' 11:00. The hour is not wrapped, so a late start can give 24 or more.
        SM2 = Val(Tyoutei) + Val(SM)
        Syuusan = SM2 \ 60
        Banzan = SM2 Mod 60

        end_time_hh = Trim(Str(Val(SS) + Syuusan))
        If Len(Trim(end_time_hh)) = 1 Then end_time_hh = "0" & Trim(end_time_hh)
        end_time_mi = Str(Banzan)
        end_time_mi = Trim(end_time_mi)
        If Len(end_time_mi) = 1 Then end_time_mi = "0" & end_time_mi


        WB.Show()
        WB.TopMost = False

1000:   Call LoginRESERVA()
        If InStr(WB.Web.Document.Body.InnerText, "正しくありません") Then
            MsgBox("ログインが失敗しました。メールアドレスまたはパスワードを確認してください。")
            Exit Sub
        End If

        WB.Web.Navigate("https://reserva.be/rsv/reservations?mode=list_Hdy_add&callback_url=https://reserva.be/rsv/reservations/calendar")
        Call WbWebWait()

        ' A missing staff field sends control back to the login step and the whole navigation
        ' repeats.
        Try
            WB.Web.Document.All("hdy_stf_cd").SetAttribute("value", set担当者.edison(TantouNo).Text)
        Catch ex As Exception
            GoTo 1000
        End Try

        Application.DoEvents()

        ' Converts the yyyymmdd argument to yyyy/mm/dd for the date fields.
        Dim hidukeSlash As String = hiduke.Substring(0, 4) + "/" + hiduke.Substring(4, 2) + "/" + hiduke.Substring(6, 2)
        WB.Web.Document.All("hdy_stdate").SetAttribute("value", hidukeSlash)
        WB.Web.Document.All("hdy_eddate").SetAttribute("value", hidukeSlash)
        Application.DoEvents()
        WB.Web.Document.All("hdy_sttime_hh").SetAttribute("value", SS)
        Application.DoEvents()
        WB.Web.Document.All("hdy_sttime_mm").SetAttribute("value", SM)
        Application.DoEvents()
        WB.Web.Document.All("hdy_edtime_hh").SetAttribute("value", end_time_hh)
        Application.DoEvents()
        WB.Web.Document.All("hdy_edtime_mm").SetAttribute("value", end_time_mi)
        Application.DoEvents()
        WB.Web.Document.All("hdy_memo").SetAttribute("value", "お名前：" & Shimei & "様　メニュー：" & Mebyu)
        ' Runs the page's own check script on the filled form before submitting.
        WB.Web.Document.InvokeScript("AjaxHdyCheckReservaData")


        ' The button's onclick is replaced with "true" before the click, so the click does not run
        ' the page's original handler.
        For Each tag As HtmlElement In WB.Web.Document.Body.GetElementsByTagName("INPUT")

            If tag.GetAttribute("value") = "登録する" Then
                Debug.Print(tag.OuterHtml)
                tag.SetAttribute("onclick", "true")
                tag.InvokeMember("click")
                Debug.Print("Clicked")
                Exit For
            End If

        Next tag

        Application.DoEvents()
        Call WbWebWait()

        Try
            ' Success is reported only when that text appears after the submit. A missing document
            ' body is ignored, and failure produces no message.
            If InStr(WB.Web.Document.Body.InnerText, "予約不可情報を表示") <> 0 Then
                SendMEssageToAttention("レゼルバ　正常に処理しました。")
            End If
        Catch ex As Exception
        End Try

        ' Restores the button's onclick to the page's check script without clicking, then repeats
        ' the success check.
        For Each tag As HtmlElement In WB.Web.Document.Body.GetElementsByTagName("INPUT")

            If tag.GetAttribute("value") = "登録する" Then
                Debug.Print(tag.OuterHtml)
                tag.SetAttribute("onclick", "javascript:AjaxHdyCheckReservaData();return false;")

                Debug.Print("Clicked")
                Exit For
            End If

        Next tag

        Application.DoEvents()
        Call WbWebWait()
        Try
            If InStr(WB.Web.Document.Body.InnerText, "予約不可情報を表示") <> 0 Then
                SendMEssageToAttention("レゼルバ　正常に処理しました。")
            End If
        Catch ex As Exception
        End Try
        Application.DoEvents()
    End Sub


End Class
