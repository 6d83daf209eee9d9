' Saves the customer edited on the inp顧客 form into T_顧客情報, and loads the weekly hours settings
' into the 予約表 form. Each task uses its own SqlConnection built from SQL_FN_Dir and SQL_FN_Ext.
' The save first makes sure a row exists for the customer number, then writes the fields in four
' separate parameterized UPDATEs on one shared command, so a failure in one group is reported and
' the next group still runs. The hours load walks days 1 to 7, reading each SetTime column with
' its own scalar query into the matching per-day control. A connection failure calls ChkSql or
' shows setSQL.
Imports System.Web

Partial Module Module1
    '
    ' 顧客データベース、T_顧客情報は顧客番号、名前、なまえ、郵便番号、住所1、住所2
    ' 電話1~5、メール1~5、誕生日元号、誕生年、誕生月、誕生日、初回来店日、ポイント
    ' 来店回数　の35項目　SQLのデフォルトではヌルが入るので全部ケーターつけないとTBLのみに設定しないと
    '
    Public Sub 顧客データ更新()

        ' Opens the customer database and creates a bare row for the number when none exists. It
        ' then writes the form's fields group by group, running every query through Cm on the one
        ' connection Cn, which is closed at the end.
        Dim Cn As New SqlClient.SqlConnection
        Dim Cm As New SqlClient.SqlCommand
        Dim myreader As SqlClient.SqlDataReader

        Cn.ConnectionString = SQL_FN_Dir & "顧客データ" & SQL_FN_Ext
' Open is retried with no limit: each failure reports the message, calls ChkSql and DoEvents, then
' loops back here, so execution only moves past this point once the connection opens.
retry:
        Try
            Cn.Open()
        Catch ex As Exception                   '
            ChkErrMess(ex.Message)
            Message_Show(ex.Message)
            ChkSql()
            My.Application.DoEvents()
            GoTo retry
        End Try

        Try
            Cm.Connection = Cn                                  '   Dataに変更出来るならこんな事はない

            '
            '   以下　不安定だし上手くいく場合と行かない場合があり
            '   でも上手くいく場合も他で実行した更新動作が反映されるとか謎すぎる
            '   クエリー上でやればなんにも問題ないんだが・・
            '   もう少し慎重に　このまま途中を無視して続けるとバグが溜まりむしかえしになる
            '   ======================================================================
            '
            Dim kazu As String = Val(inp顧客.No.Text)
            ' kazu, set just above, is the number used in every UPDATE's where clause; Val reads
            ' leading digits and stops at the first other character, so a new number shown as
            ' "15*" gives 15.
            Dim val0 As Integer
            Dim test As Integer
            ' Str puts a leading space before a positive number and Trim removes it, so "0012"
            ' becomes 12, then " 12", then "12" in the query.
            Cm.CommandText = "SELECT COUNT(*) FROM T_顧客情報 where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""
            val0 = Cm.ExecuteScalar
            ' A count of zero means there is no row yet; the UPDATEs below only change existing
            ' rows, so a row holding just the number is inserted first.
            If val0 = 0 Then

                Cm.CommandText = "INSERT INTO T_顧客情報 (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
                Try
                    Cm.ExecuteScalar()                  '   空欄レコードを作成 既ある場合はエラーが出るので無視する
                Catch ex As Exception                   '
                End Try

            End If
            '
            '   ここまで謎
            '
            Try
                ' Each group builds its SET list from fixed fragments and passes the form text as
                ' parameters; only the number is concatenated into the SQL text.
                Dim NM As String = "set 名前 = @NM , "
                Dim KANA As String = "なまえ = @KANA , "
                Dim ZIP As String = "郵便番号 = @ZIP , "
                Dim Addr1 As String = "住所1 = @Addr1 , "
                Dim Addr2 As String = "住所2 = @Addr2 "
                Cm.CommandText = "update T_顧客情報 " & NM & KANA & ZIP & Addr1 & Addr2 & " where 番号= " & kazu
                ' Cm is reused for every group, so its parameters are cleared first and each
                ' statement carries only its own five values.
                Cm.Parameters.Clear()
                Cm.Parameters.AddWithValue("@NM", Trim(inp顧客.名前.Text))
                Cm.Parameters.AddWithValue("@KANA", inp顧客.なまえ.Text)
                Cm.Parameters.AddWithValue("@ZIP", inp顧客.Zip.Text)
                Cm.Parameters.AddWithValue("@Addr1", inp顧客.市町村.Text)
                Cm.Parameters.AddWithValue("@Addr2", inp顧客.番地.Text)
                ' test receives the affected row count; a failed group is reported through
                ' ChkErrMess and Message_Show, and the groups after it still run.
                test = Cm.ExecuteNonQuery
            Catch ex As Exception
                ChkErrMess(ex.Message)
                Message_Show(ex.Message)
            End Try
            ' Phone numbers 1 to 5 are written as one statement, built the same way as the name
            ' and address group.
            Try
                Dim TEL1 As String = "set 電話1 = @TEL1 , "
                Dim TEL2 As String = "電話2 = @TEL2 , "
                Dim TEL3 As String = "電話3 = @TEL3 , "
                Dim TEL4 As String = "電話4 = @TEL4 , "
                Dim TEL5 As String = "電話5 = @TEL5 "
                Cm.CommandText = "update T_顧客情報 " & TEL1 & TEL2 & TEL3 & TEL4 & TEL5 & " where 番号= " & kazu
                Cm.Parameters.Clear()
                Cm.Parameters.AddWithValue("@TEL1", inp顧客.電話番号1.Text)
                Cm.Parameters.AddWithValue("@TEL2", inp顧客.電話番号2.Text)
                Cm.Parameters.AddWithValue("@TEL3", inp顧客.電話番号3.Text)
                Cm.Parameters.AddWithValue("@TEL4", inp顧客.電話番号4.Text)
                Cm.Parameters.AddWithValue("@TEL5", inp顧客.電話番号5.Text)
                test = Cm.ExecuteNonQuery
            Catch ex As Exception                   '
                ChkErrMess(ex.Message)
                Message_Show(ex.Message)
            End Try
            ' Mail addresses 1 to 5 follow the same pattern.
            Try
                Dim MAIL1 As String = "set メール1 = @MAIL1 , "
                Dim MAIL2 As String = "メール2 = @MAIL2 , "
                Dim MAIL3 As String = "メール3 = @MAIL3 , "
                Dim MAIL4 As String = "メール4 = @MAIL4 , "
                Dim MAIL5 As String = "メール5 = @MAIL5 "
                Cm.CommandText = "update T_顧客情報 " & MAIL1 & MAIL2 & MAIL3 & MAIL4 & MAIL5 & " where 番号= " & kazu
                Cm.Parameters.Clear()
                Cm.Parameters.AddWithValue("@MAIL1", inp顧客.メール1.Text)
                Cm.Parameters.AddWithValue("@MAIL2", inp顧客.メール2.Text)
                Cm.Parameters.AddWithValue("@MAIL3", inp顧客.メール3.Text)
                Cm.Parameters.AddWithValue("@MAIL4", inp顧客.メール4.Text)
                Cm.Parameters.AddWithValue("@MAIL5", inp顧客.メール5.Text)
                test = Cm.ExecuteNonQuery
            Catch ex As Exception                   '
                ChkErrMess(ex.Message)
                Message_Show(ex.Message)
            End Try
            Try
                Dim GEN As String = "set 誕生日元号 = @GEN , "
                Dim TY As String = "誕生年 = @TY , "
                Dim TM As String = "誕生月 = @TM , "
                Dim TD As String = "誕生日 = @TD , "
                ' A new number (marked "*" by 未使用顧客データ検索) gets today's date as the first visit
                ' and points and visit count 0; an edited customer keeps them. The date is put into
                ' the SQL as text, so its format follows the current culture.
                Dim HQ As String = "初回来店日 = N'" & Date.Today & "' ,"                           '   初回作成日
                Dim Pt As String = "ポイント =  N'0'  ,"                                            '   初期　０
                Dim HK As String = "来店回数 =  N'0' "                                              '   初期　０
                ' Assigning a column to itself leaves it unchanged, which lets one UPDATE text
                ' serve both new and existing customers.
                If InStr(inp顧客.No.Text, "*") = 0 Then HQ = "初回来店日 = 初回来店日 ," : Pt = "ポイント = ポイント ," : HK = "来店回数 = 来店回数 "
                Cm.CommandText = "update T_顧客情報 " & GEN & TY & TM & TD & HQ & Pt & HK & " where 番号= " & kazu
                Cm.Parameters.Clear()
                Cm.Parameters.AddWithValue("@GEN", inp顧客.元号.Text)
                Cm.Parameters.AddWithValue("@TY", inp顧客.年.Text)
                Cm.Parameters.AddWithValue("@TM", inp顧客.月.Text)
                Cm.Parameters.AddWithValue("@TD", inp顧客.日.Text)
                test = Cm.ExecuteNonQuery
            Catch ex As Exception                   '
                ChkErrMess(ex.Message)
                Message_Show(ex.Message)
            End Try
            ' Cm is disposed inside the outer Try, while Cn is closed after it whether or not the
            ' outer block failed.
            Cm.Dispose()                                        '
        Catch ex As Exception
            ChkErrMess(ex.Message)
            Message_Show(ex.Message)
        End Try
        Cn.Close()
        Cn.Dispose()
    End Sub

    ''' <summary>
    ''' Reads Yasumi, OpenZi/OpenFun, CloseZi/CloseFun, SaisyuuZi/SaisyuuFun and Span from SetTime
    ''' for days 1 to 7 into the per-day controls of 予約表.
    ''' </summary>
    Public Sub 営業時間呼出()

        Dim ER1 As Boolean = False
        Dim Cn As New SqlClient.SqlConnection
        Dim Cm As New SqlClient.SqlCommand
        Dim myreader As SqlClient.SqlDataReader

        Try
            Cn.Close()
        Catch ex As Exception
        End Try
        Cn.ConnectionString = SQL_FN_Dir & "Reserv\SetWeeklyWorkingHour" & SQL_FN_Ext
        ' RetryCount lives on M_設定, so it is reset here before the retry label; more than two
        ' passes ends the method without loading anything.
        M_設定.RetryCount = 0
retry:
        If M_設定.RetryCount > 2 Then
            ER1 = True                                                          '   ２回繰り返してSQL繋がらねば見切り
            Exit Sub
        End If
        Try
            Cn.Open()
        Catch ex As SqlClient.SqlException
            ' InStr returns a position, so the Or of the three gives nonzero when any phrase is in
            ' the message. With ER1 still False, ChkSql is called and the open is tried again; ER1
            ' is then True, so this branch runs at most once.
            If ((InStr(ex.Message, "ユーザーの既定データベースを開けません。") _
            Or InStr(ex.Message, "接続がタイムアウトしました") _
            Or InStr(ex.Message, "サーバーが見つからない")) And (ER1 = False)) Then

                ChkSql()                                                        '   セッティングでサーバーを再表示
                ER1 = True
                M_設定.RetryCount = M_設定.RetryCount + 1
                GoTo retry
            End If

            ' Any other open error, or a second failure after the retry, shows a message, sets
            ' NoSQLServer and shows setSQL instead of loading the hours.
            If ER1 = False Then
                MsgBox(ex.Message)
            Else
                Dim msg As String
                msg = "SQLサーバーで障害が発生しているようです。" & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & vbCrLf
                MsgBox(msg)
            End If

            NoSQLServer = True
            setSQL.Show()
            Exit Sub

        Catch ex As Exception
            ' Errors on open that are not SqlException set NoSQLServer and leave without a
            ' message.
            NoSQLServer = True
            Exit Sub
        End Try

        Cm.Connection = Cn

        ' i is the weekNum key in SetTime; Str(i) gives " 1" with a leading space, which the SQL
        ' reads as the number 1.
        For i As Integer = 1 To 7
            Cm.CommandText = "SELECT Yasumi FROM SetTime where weekNum=" & Str(i)          '   
            Try
                予約表.Yasumi(i).Checked = Cm.ExecuteScalar
            Catch ex As Exception
                ' A failed closed-flag read, for example a Null that cannot become Boolean, calls
                ' ChkSql and jumps back to the retry label.
                ChkSql()
                GoTo retry
            End Try

            Cm.CommandText = "SELECT OpenZi FROM SetTime where weekNum=" & Str(i)          '   
            ' The remaining reads are independent: a failure, including a Null that cannot convert
            ' to text, just leaves that box empty, and only this OpenZi read also reports through
            ' ChkErrMess.
            Try
                予約表.Open_Zi(i).Text = Cm.ExecuteScalar
            Catch ex As Exception
                予約表.Open_Zi(i).Text = ""
                ChkErrMess(ex.Message)
            End Try
            Cm.CommandText = "SELECT Openfun FROM SetTime where weekNum=" & Str(i)          '   
            Try
                予約表.Open_Fun(i).Text = Cm.ExecuteScalar
                ' Minutes are padded to two digits, so 5 becomes "05" while 30 stays as it is.
                If Len(予約表.Open_Fun(i).Text) = 1 Then
                    予約表.Open_Fun(i).Text = "0" & 予約表.Open_Fun(i).Text
                End If
            Catch ex As Exception
                予約表.Open_Fun(i).Text = ""
            End Try
            Cm.CommandText = "SELECT closeZi FROM SetTime where weekNum=" & Str(i)          '   
            Try
                予約表.Close_Zi(i).Text = Cm.ExecuteScalar
            Catch ex As Exception
                予約表.Close_Zi(i).Text = ""
            End Try
            Cm.CommandText = "SELECT CloseFun FROM SetTime where weekNum=" & Str(i)          '   
            Try
                予約表.Close_Fun(i).Text = Cm.ExecuteScalar
                ' Closing minutes are padded the same way.
                If Len(予約表.Close_Fun(i).Text) = 1 Then
                    予約表.Close_Fun(i).Text = "0" & 予約表.Close_Fun(i).Text
                End If
            Catch ex As Exception
                予約表.Close_Fun(i).Text = ""
            End Try
            Cm.CommandText = "SELECT SaisyuuZi FROM SetTime where weekNum=" & Str(i)          '   
            Try
                予約表.SaisyuuUketuke_Zi(i).Text = Cm.ExecuteScalar
            Catch ex As Exception

                予約表.SaisyuuUketuke_Zi(i).Text = ""

            End Try
            Cm.CommandText = "SELECT SaisyuuFun FROM SetTime where weekNum=" & Str(i)          '   
            Try

                予約表.SaisyuuUketuke_Fun(i).Text = Cm.ExecuteScalar

                ' Same two-digit padding for the SaisyuuFun minutes.
                If Len(予約表.SaisyuuUketuke_Fun(i).Text) = 1 Then
                    予約表.SaisyuuUketuke_Fun(i).Text = "0" & 予約表.SaisyuuUketuke_Fun(i).Text
                End If

            Catch ex As Exception

                予約表.SaisyuuUketuke_Fun(i).Text = ""

            End Try
            '
            Cm.CommandText = "SELECT Span FROM SetTime where weekNum=" & Str(i)          '   
            ' Span is shown as returned, with no padding.
            Try
                予約表.Span_Time(i).Text = Cm.ExecuteScalar
            Catch ex As Exception
                予約表.Span_Time(i).Text = ""
            End Try

        Next i
        ' Reached only after all seven days have been read.
        Cn.Close()
        Cn.Dispose()

    End Sub

End Module
