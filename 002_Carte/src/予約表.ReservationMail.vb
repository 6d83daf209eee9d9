' Fetches booking notification mail over POP3 on an SSL-wrapped TCP connection, parses each
' message into date, time, customer, staff and menu, and books or cancels the slot in per-day
' reservation databases. YoyakuMailChk drives the session (greeting, USER, PASS, STAT, RETR for
' each message, DELE for each, QUIT) and hands each retrieved text to ReadMailBody. ReadMailBody
' fills shared fields such as Nen, Tuki, Hi, Zikan, Stylist and Y_Menu, then jumps to one common
' booking block. ReadReservData reloads hour settings and redraws the selected day. YoyakuSBSet
' writes a name and an order into one staff column of a day's time table.
Imports System.Net.Security
Imports System.Net.Sockets

Partial Public Class 予約表
    Inherits System.Windows.Forms.Form

    'サロン予約　名前ボタンを押すと行う。
    Private Sub Y_Namae_Click(sender As Object, e As EventArgs)

    End Sub
    'サロン予約　オーダーボタンを押すと行う。
    Private Sub Y_Order_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Settings go through Str, so positive numbers show with a leading space. MessShow is only
    ''' passed on to 予約ファイル表示, which redraws the day selected in Calendar at page Page.Text.
    ''' </summary>
    Public Sub ReadReservData(MessShow As Boolean)
        Open.Text = Str(My.Settings.Reserv_Open)
        CloseTime.Text = Str(My.Settings.Reserv_Close)
        Span.Text = Str(My.Settings.Reserv_Span)
        ' ReDim without Preserve clears 担当者 and gives it indexes 0 to KaikeiKoumokuMax.
        ReDim 担当者(KaikeiKoumokuMax)

        Call 営業時間呼出()
        If Not NoSQLServer Then
            ' When RetryCount is exactly 3, the DataMess worker and timer are stopped and the day
            ' is not redrawn.
            If RetryCount = 3 Then
                DataMess.BackgroundWorker1.CancelAsync()
                DataMess.Timer.Enabled = False
                Exit Sub
            End If
            Call 予約ファイル表示(Calendar.SelectionStart.Year, Calendar.SelectionStart.Month, Calendar.SelectionStart.Day, Page.Text, MessShow)

        End If
    End Sub
    Private Sub YoyakuSBSet(Nen As String, Tuki As String, HI As String, Zikan As String, Shimei As String, Stylist As String, Y_Menu As String)
        ' Val strips leading zeros, so month "05" and day "09" give the file name Nen\5-9.
        Tuki = Val(Tuki).ToString
        HI = Val(HI).ToString
        Dim YoyakuDir As String = Nen & "\" & Tuki & "-" & HI
        Debug.Print("予約ファイル名 " & ReservDir & YoyakuDir & ".mdf")

        ' A missing day file is created first and then filled with time slots. 予約ファイル作成 must run
        ' before Gen_RsvTime.
        If System.IO.File.Exists(ReservDir & YoyakuDir & ".mdf") = True Then
        Else
            Call 予約ファイル作成(Nen, Tuki, HI)
            Call Gen_RsvTime(Nen, Tuki, HI)

        End If

        ' Showing the form and pumping messages lets it paint before the slower database work.
        Show()
        Application.DoEvents()

        Dim RowSuu As Integer = 0
        Dim stuffNo As Integer = 1 '該当するスタッフの番号を記録
        Dim ReserNo As Integer = -1 'データのない時間を記録

        SQLtoDGV(YoyakuDir)

        Application.DoEvents()

        '該当する二個を記録
        RowSuu = 1
        ' Scans Stuff(1) to Stuff(30) for the stylist. With no match stuffNo stays 1, so the write
        ' goes to column 1. A match at Stuff(4) targets 顧客名4 and オーダー4.
        Do
            If Stuff(RowSuu) = Stylist Then
                stuffNo = RowSuu
                Exit Do
            End If
            RowSuu += 1
        Loop Until RowSuu > 30

        Dim myConnection = New SqlClient.SqlConnection()
        Dim myCommand = New SqlClient.SqlCommand()

        myConnection.Close()
        myConnection.Dispose()

        ' The day database is addressed by path: SQL_FN_Dir, "Reserv\", the Nen\M-D name and
        ' SQL_FN_Ext.
        myConnection.ConnectionString = SQL_FN_Dir & "Reserv\" & YoyakuDir & SQL_FN_Ext
        ' Tries to open the connection; a failure is shown and the booking is not written.
        Do
            Try
                myConnection.Open()
            Catch ex As Exception
                MsgBox(ex.Message)
                My.Application.DoEvents()
                myConnection.Dispose()
                myCommand.Dispose()
                Exit Sub
            End Try
        Loop Until myConnection.State = ConnectionState.Open
        myCommand.Connection = myConnection
        ' A column name cannot be a parameter, so the staff number is concatenated; Trim removes
        ' the space Str adds. The values stay parameters. Zikan "10:30" is matched as "10:30:00".
        myCommand.CommandText = "update T_yoyaku set 顧客名" & Trim(Str(stuffNo)) & " = @Shimei where 時間割 = @Zikan"
        myCommand.Parameters.AddWithValue("@Shimei", If(Shimei, ""))
        myCommand.Parameters.AddWithValue("@Zikan", Zikan & ":00")
        Debug.Print(myCommand.CommandText)
        Try
            ' A failed update is shown and passed to ChkErrMess, but the order update below still
            ' runs.
            myCommand.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
            Call ChkErrMess(ex.Message)

        End Try
        ' The same command object is reused, so @Zikan is still bound from the first update and
        ' only @Y_Menu is added.
        myCommand.CommandText = "update T_yoyaku set オーダー" & Trim(Str(stuffNo)) & " = @Y_Menu"
        myCommand.CommandText += " where 時間割 = @Zikan"
        myCommand.Parameters.AddWithValue("@Y_Menu", If(Y_Menu, ""))
        Debug.Print(myCommand.CommandText)
        Try
            myCommand.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
            Call ChkErrMess(ex.Message)

        End Try
        myConnection.Close()
        myConnection.Dispose()
        myCommand.Dispose()
        WB.Hide()
        カルテ.TimerBrincYoyaku.Enabled = True

    End Sub
    ''' <summary>
    ''' Stops with a notice unless server, port, ID and password are all filled in. Otherwise it
    ''' copies them into the shared serv, port, user and pass fields.
    ''' </summary>
    Public Sub YoyakuMailChk()
        If Len(SMTP.Text) = 0 Or Len(YoyakuPort.Text) = 0 Or Len(YoyakuID.Text) = 0 Or Len(PassWord.Text) = 0 Then
            SendMEssageToAttention("メール読み込みのための設定がありません。")
            Exit Sub
        End If
        serv = SMTP.Text
        port = Int(YoyakuPort.Text)
        user = YoyakuID.Text
        pass = PassWord.Text

        Dim Ret As Boolean
        Dim MsgNum As Integer = 1
        Dim LBday As Integer
        Dim LBSTR As String

        Dim ssl As SslStream = Nothing
        'ソケット
        Dim tcp As TcpClient = Nothing
        ' A failed connect closes the client and returns without any notice.
        Try
            tcp = New TcpClient()
            tcp.Connect(serv, port)
        Catch ex As Exception
            If tcp IsNot Nothing Then tcp.Close()
            Exit Sub
        End Try
        'ネットワークストリーム ==SSLストリーム

        Dim S_Message As String = ""
        Try
            ssl = New SslStream(tcp.GetStream())
            ' AuthenticateAsClient checks the server certificate against the host name. The first
            ' read, sent with an empty string, collects the server greeting.
            ssl.AuthenticateAsClient(serv)

            'データ読み込み

            S_Message = StreamWriteAndRead(ssl, "", cset)
            ' A reply not starting with "+" is reported but the session goes on. Only a failed
            ' RETR aborts.
            If S_Message.StartsWith("+") = False Then
                SendMEssageToAttention("エラー: " & S_Message)
            End If
            'ユーザー名を送信
            S_Message = StreamWriteAndRead(ssl, ("USER " & user & vbCrLf), cset)
            If S_Message.StartsWith("+") = False Then
                SendMEssageToAttention("エラー:" & S_Message)

            End If
            'パスワードを送信
            S_Message = StreamWriteAndRead(ssl, ("PASS " & pass & vbCrLf), cset)
            If S_Message.StartsWith("+") = False Then
                SendMEssageToAttention("エラー:PASS " & S_Message)
            End If
            Debug.WriteLine(S_Message)
            If InStr(S_Message, "+OK") Then
                Ret = True
            End If
            'メッセージ数を取得
            S_Message = StreamWriteAndRead(ssl, ("STAT" & vbCrLf), cset)
            If S_Message.StartsWith("+") Then

                ' Reads the message count from the STAT reply. For "+OK 3 4567" the first space is
                ' at position 4, LBSTR becomes "3 4567", Left up to the next space gives "3 ", and
                ' Int gives 3. If STAT fails, MsgNum keeps its initial 1.
                LBday = InStr(S_Message, " ")
                LBSTR = Microsoft.VisualBasic.Right(S_Message, Len(S_Message) - LBday)
                LBday = InStr(LBSTR, " ")
                LBSTR = Microsoft.VisualBasic.Left(LBSTR, LBday)
                MsgNum = Int(LBSTR)
                Debug.Print("受信メッセ:" & S_Message & " 受信数:" & MsgNum.ToString & " 日付:" & Date.Now.ToShortTimeString)
                If MsgNum > 0 Then
                    カルテ.TimerBrincYoyaku.Enabled = True
                End If
            Else
            End If

            'ヘッダーを取得
            For i As Integer = 1 To MsgNum
                ' Each full RETR reply, headers and body together, goes to ReadMailBody in message
                ' order. Trim(Int(i)) turns the number into text.
                S_Message = StreamWriteAndRead(ssl, ("RETR " & Trim(Int(i)) & vbCrLf), cset)
                If S_Message.StartsWith("+") Then
                    Debug.Print("-------------------------------------------------------------------------------------")
                    Debug.Print(S_Message)
                    Debug.Print("-------------------------------------------------------------------------------------")

                    ReadMailBody(S_Message)
                Else
                    SendMEssageToAttention("RETRエラー:" & S_Message)
                    ' Leaving here skips every DELE, so all messages stay on the server. The
                    ' Finally block still closes the stream and socket.
                    Exit Sub
                End If
            Next
            For k As Integer = 1 To MsgNum
                ' DELE replies are ignored. Under POP3 the deletions only take effect once QUIT
                ' ends the session.
                S_Message = StreamWriteAndRead(ssl, ("DELE " & Trim(Int(k)) & vbCrLf), cset)
                If S_Message.StartsWith("+") Then
                Else
                End If
            Next
            'ソケット通信を終了
            S_Message = StreamWriteAndRead(ssl, ("QUIT" & vbCrLf), cset)
            If S_Message.StartsWith("+") = False Then

                SendMEssageToAttention("QUITエラー:" & S_Message)
            End If

        Catch ex As Exception
            SendMEssageToAttention("エラー:" & ex.Message)
        Finally
            ' Runs on every exit from the Try, including the early exit inside the RETR loop.
            If ssl IsNot Nothing Then ssl.Dispose()
            tcp.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Returns at once when SAB is set. Otherwise it walks the message lines, sets YoyakuMode from
    ''' marker phrases and reads the value line after each ■ header. Certain headers jump to
    ''' YoyakuShori to book or cancel.
    ''' </summary>
    Public Sub ReadMailBody(rstr As String)
        If SAB Then
            Exit Sub
        End If

        ' With a String argument, Split uses only the first character, the carriage return. So
        ' every later line keeps a leading line feed, which is why the cases compare against vbLf
        ' & header and the values are cut with Substring(1).
        Dim RunLine() As String = rstr.Split(vbCrLf)
        Dim count As Integer = 0
        Dim YoyakuMode As Integer = 0  'キャンセルかどうか
        Dim Name1 As String = ""
        Dim DocoName As String = ""
        Dim Name2 As String = ""
        Dim YYDeiTime As String = "" '予約時間を取得する
        Dim Date1 As DateTime
        Dim YoyakuDate As String
        Dim YoyakuDay As String
        Dim YoyakuDate2 As String
        Dim YoyakuName As String
        Dim YoyakuID As String

        ' Starts at 1, skipping the status line. Cases that read a value do index += 1 so the
        ' value line is consumed and not tested as a header.
        For index As Integer = 1 To RunLine.Length - 1
            Try
                Debug.Print("ReadMailBody : " & RunLine(index))
            Catch ex As Exception

            End Try
            ' Marker lines set the mode: 1 and -1 for one notice format, 2 and -2 for the other. A
            ' later marker overrides an earlier one.
            If InStr(RunLine(index), "ご予約が入りました。") Then
                YoyakuMode = 1
            End If
            If InStr(RunLine(index), "$4M=Ls$,F~$j$^$7$?!#") Then
                YoyakuMode = 1
            End If
            If InStr(RunLine(index), "キャンセルがありました。") Then
                YoyakuMode = -1
            End If
            '予約が入りました。以下の内容をご確認ください。
            If InStr(RunLine(index), "予約が入りました。以") Then
                YoyakuMode = 2
            End If
            '予約がキャンセルされました。以下の内容をご確認ください。
            If InStr(RunLine(index), "予約がキャンセルされました。以下の内容をご確認ください") Then
                YoyakuMode = -2
            End If
            ' Any line with 年, 月 and 日 after its first character is treated as a date line. Its
            ' last 5 characters are the time, such as "10:30". The text before "（" loses one more
            ' character, and the month is the 2 characters before 月.
            If RunLine(index).IndexOf("年") > 0 And RunLine(index).IndexOf("月") > 0 And RunLine(index).IndexOf("日") > 0 Then
                Debug.Print(RunLine(index))
                YYDeiTime = RunLine(index)
                Zikan = Microsoft.VisualBasic.Right(YYDeiTime, 5)
                count = YYDeiTime.IndexOf("（")
                If count > 1 Then
                    YYDeiTime = Microsoft.VisualBasic.Left(YYDeiTime, count - 1)
                End If
                count = YYDeiTime.IndexOf("月")
                If count > 1 Then
                    Hi = Microsoft.VisualBasic.Right(YYDeiTime, 2)
                End If
                YYDeiTime = Microsoft.VisualBasic.Left(YYDeiTime, count)
                Tuki = Microsoft.VisualBasic.Right(YYDeiTime, 2)
                Tuki = Val(Int(Tuki))
                ' Substring(1) drops the leading line feed before the 4-character year is taken.
                Nen = YYDeiTime.Substring(1)
                Nen = Microsoft.VisualBasic.Left(Nen, 4)

            End If
            Select Case RunLine(index)

                '予約が入りました。以下の内容をご確認ください。
                Case vbLf & "予約が入りました。以下の内容をご確認ください。"

                    YoyakuMode = 2
                    '「予約がキャンセルされました。以下の内容をご確認ください。」
                Case vbLf & "予約がキャンセルされました。以下の内容をご確認ください"
                    YoyakuMode = -2
                    '■氏名
                Case vbLf & "■氏名"
                    ' Takes the text inside "（…）" on the next line. The part before its first
                    ' space goes to DocoName and the rest to Name2.
                    index += 1
                    Debug.Print(RunLine(index))
                    Name1 = RunLine(index)
                    count = Name1.IndexOf("（")
                    DocoName = Microsoft.VisualBasic.Right(Name1, Len(Name1) - count - 1)
                    DocoName = Microsoft.VisualBasic.Left(DocoName, Len(DocoName) - 1)
                    Name1 = DocoName
                    count = Name1.IndexOf(" ")
                    DocoName = Microsoft.VisualBasic.Left(Name1, count)
                    Name2 = Microsoft.VisualBasic.Right(Name1, Len(Name1) - (count - 1))
                    '■来店日時
                Case vbLf & "■来店日時"
                    ' Same layout as the generic date line. If the year text before 年 is longer
                    ' than 4 characters, only its last 4 are kept.
                    index += 1
                    Debug.Print(RunLine(index))
                    YYDeiTime = RunLine(index)
                    Zikan = Microsoft.VisualBasic.Right(YYDeiTime, 5)
                    count = YYDeiTime.IndexOf("（")
                    YYDeiTime = Microsoft.VisualBasic.Left(YYDeiTime, count - 1)
                    count = YYDeiTime.IndexOf("月")
                    Hi = Microsoft.VisualBasic.Right(YYDeiTime, 2)
                    YYDeiTime = Microsoft.VisualBasic.Left(YYDeiTime, count)
                    Tuki = Microsoft.VisualBasic.Right(YYDeiTime, 2)
                    Tuki = Val(Int(Tuki))
                    count = YYDeiTime.IndexOf("年")
                    Nen = Microsoft.VisualBasic.Left(YYDeiTime, count)
                    If Microsoft.VisualBasic.Len(Nen) > 4 Then
                        Nen = Microsoft.VisualBasic.Right(Nen, 4)
                        If Int(Nen) < 999 Then
                            Nen = Microsoft.VisualBasic.Left(Nen, 4)

                        End If
                    End If
                    ' '■スタイリスト
                Case vbLf & "■スタイリスト"
                    index += 1
                    Stylist = Trim(RunLine(index).Substring(1))
                    '■メニュー
                Case vbLf & "■メニュー"
                    index += 1
                    '単純なメニュー　例：カラノヨヤク（10分）　そのほかに指名料金もある
                    Y_Menu = Trim(RunLine(index).Substring(1))
                    count = Y_Menu.IndexOf("　")
                    If count > 0 Then
                        Y_Menu = Microsoft.VisualBasic.Left(Y_Menu, count)
                    End If
                    ' Parsing stops at the menu line, so headers after it are not read for this
                    ' format.
                    GoTo YoyakuShori

                Case vbLf & "■予約内容"
                    index += 1
                    Y_Menu = Trim(RunLine(index).Substring(1))
                    Debug.Print(YoyakuMode)
                    count = Y_Menu.IndexOf("(")
                    If count <> -1 Then
                        ' Cuts the menu before "(" and drops one more character, then cuts again
                        ' at the first full-width space.
                        Y_Menu = Microsoft.VisualBasic.Left(Y_Menu, count - 1)
                    End If
                    count = Y_Menu.IndexOf("　")
                    If count > 0 Then
                        Y_Menu = Microsoft.VisualBasic.Left(Y_Menu, count)
                    End If
                Case vbLf & "■担当者"
                    index += 1
                    Stylist = Trim(RunLine(index).Substring(1))
                Case vbLf & "■予約者の氏名"
                    index += 1
                    Name1 = Trim(RunLine(index).Substring(1))
                    count = Name1.IndexOf(" ")
                    ' Name2 is everything after the first space and DocoName everything before it.
                    Name2 = Microsoft.VisualBasic.Right(Name1, Len(Name1) - count - 1)
                    DocoName = Microsoft.VisualBasic.Left(Name1, count)
                Case vbLf & "■予約日時", vbLf & "■予約F|;~"
                    index += 1
                    Debug.Print(RunLine(index))
                    YYDeiTime = Microsoft.VisualBasic.Trim(RunLine(index))
                    count = YYDeiTime.IndexOf(" ")

                    ' Drops the text through the first space plus one more character. The time is
                    ' the text before "～"; without "～" it is cut at the first ":" and "00" is
                    ' appended.
                    YYDeiTime = Microsoft.VisualBasic.Right(YYDeiTime, Len(YYDeiTime) - count - 2)
                    count = YYDeiTime.IndexOf("～")
                    If count = -1 Then
                        count = YYDeiTime.IndexOf("$")
                        Zikan = Microsoft.VisualBasic.Left(YYDeiTime, count)
                        count = InStr(Zikan, ":")
                        Zikan = Microsoft.VisualBasic.Left(YYDeiTime, count)
                        Zikan = Zikan & "00"
                    Else
                        Zikan = Microsoft.VisualBasic.Left(YYDeiTime, count)
                    End If

                    count = Zikan.IndexOf(")")
                    Zikan = Microsoft.VisualBasic.Right(Zikan, Len(Zikan) - count - 2)
                    count = YYDeiTime.IndexOf("日")
                    YYDeiTime = Microsoft.VisualBasic.Left(YYDeiTime, count)
                    Hi = Microsoft.VisualBasic.Right(YYDeiTime, 2)
                    Tuki = Microsoft.VisualBasic.Left(YYDeiTime, 2)
                    Tuki = Val(Int(Tuki))
                    ' The mail carries no year, so the current year is used. A month earlier than
                    ' this month is taken as next year: month 1 read in month 12 books next year.
                    Nen = Date.Now.Date.Year
                    If Tuki < Date.Now.Month Then
                        Nen += 1
                    End If
                Case vbLf & "■予約情報詳細"
                    index += 1
                    Debug.Print(RunLine(index))
                    YoyakuID = Microsoft.VisualBasic.Trim(RunLine(index))
                    count = YoyakuID.IndexOf("h")
                    ' Keeps the text from its first "h" to the end and passes it to
                    ' TakeYoyakuDataReserva before booking.
                    YoyakuID = Microsoft.VisualBasic.Right(YoyakuID, Len(YoyakuID) - count)
                    Call TakeYoyakuDataReserva(YoyakuID)
                    GoTo YoyakuShori
                Case Else

            End Select

        Next
        ' A message that never reaches a jump header changes no booking.
        Exit Sub
YoyakuShori:
        ' A 2-character Zikan is treated as a whole hour and gets ":00". Date.Parse follows the
        ' current culture's date order.
        Date1 = Date.Now.Date

        YoyakuDate = ""
        YoyakuDay = Nen & Tuki & Hi
        YoyakuDate2 = Nen & "年" & Tuki & "月" & Hi & "日"
        YoyakuName = Nen & "/" & Tuki & "/" & Hi
        If Len(Zikan) = 2 Then
            Date1 = Date.Parse(Nen & "/" & Tuki & "/" & Hi & " " & Zikan & ":00")
        Else
            Date1 = Date.Parse(Nen & "/" & Tuki & "/" & Hi & " " & Zikan)

        End If
        ' Padding happens after YoyakuDay, YoyakuDate2 and YoyakuName are built, so only
        ' YoyakuDate and Yoyakubi2 get two-digit month and day: "3" becomes "03".
        If Len(Tuki) = 1 Then
            Tuki = "0" & Tuki
        End If
        If Len(Hi) = 1 Then
            Hi = "0" & Hi
        End If
        YoyakuDate = Nen & "年" & Tuki & "月" & Hi & "日"

        ' Staff defaults to 1. In the scan the last match wins, and M_OrderID keeps its earlier
        ' value when no menu matches.
        Tantouno = 1

        Yoyakubi2 = Nen & Tuki & Hi
        M_StartTime = Zikan
        For mi As Integer = 1 To KaikeiKoumokuMax
            If ReziKoumoku(mi) = Y_Menu Then
                M_OrderID = mi
            End If
            If Stuff(mi) = Stylist Then
                Tantouno = mi
            End If

        Next
        レゼルバ.Enabled = False
        サロンボード.Enabled = False
        '予約が入りましたNOっておかしいという意味だった
        Select Case YoyakuMode
            ' Modes 1 and 2 register a booking, -1 and -2 delete one, and mode 0 does nothing.
            ' Mode 2 passes a fixed name and M_OrderID - 1.
            Case 1
                Call YoyakuTourokuOnlyTimeRESERVA(Name1, Tantouno, Yoyakubi2, M_StartTime, M_OrderID)
            Case 2
                Call YoyakuTourokuSB("レゼルバ カラノヨヤク", Tantouno, Yoyakubi2, M_StartTime, M_OrderID - 1)
                'キャンセルがありました。（クーポンメニューの場合「¢ｷｬﾝｾﾙがありました。」と表示）
            Case -1
                Call YoyakuDelOnlyTimeRESERVA(0, Tantouno, YoyakuDay, YoyakuDate, YoyakuName, M_StartTime)
                '予約がキャンセルされました。以下の内容をご確認ください。
            Case -2
                Call YoyakuDelSB(0, Name1, Yoyakubi2, M_StartTime)

        End Select
        レゼルバ.Enabled = True
        サロンボード.Enabled = True
        ' Date1 includes the time and today's date is midnight, so bookings later today qualify as
        ' well as future days. Past bookings skip the mail record, history and calendar refresh.
        If Date1 > Date.Now.Date Then
            Call YoyakuTourokuSBMail(YoyakuMode, Nen, Tuki, Hi, Zikan, Name1, Stylist, Y_Menu)
            '結局メールを受け取った時刻のレコードしか作れない

            If YoyakuMode < 0 Then
                ' Cancellations are written to the history with this marker in place of the menu.
                Y_Menu = "■ｷｬﾝｾﾙ■"

            End If

            Call 予約履歴更新(Nen & "/" & Tuki & "/" & Hi, Name1, Y_Menu)

            Call Calendar_DateSelected(Nothing, Nothing)
        End If

    End Sub
End Class
