' Loads one customer's record from T_顧客情報 into the controls of the Data顧客 form, and records a
' visit by writing back the visit count and the last-visit date. 顧客データ表示 takes the customer number
' from Data顧客.No and runs one scalar query per column. It then calls 前回来店, which is expected to
' fill Data顧客.DateZenkai, derives the days and months since that visit, and finally calls 履歴呼出.
' 来店回数更新 and 顧客来店データ更新 each open their own connection, built from SQL_FN_Dir and SQL_FN_Ext, and
' update the row keyed by the same Data顧客.No value.
Imports System.Data.SqlClient

Partial Module Module1

    ''' <summary>
    ''' Fills the customer form one field at a time on a single connection. Most per-field failures
    ''' only show a message and leave that control as it was.
    ''' </summary>
    Public Sub 顧客データ表示()
        Dim sqlCnctn = New SqlConnection()
        Dim sqlCmnd = New SqlCommand()

        '顧客番号が1以下は、データ表示無し　'1以下なら終了
        If (Val(Data顧客.No.Text) < 1) Then
            ' Val gives 0 for empty or non-numeric text, so nothing is loaded then. Leading digits
            ' still count: "12x" gives 12.
            Exit Sub
        End If
        ' The form switching and the white backgrounds happen before any query, so they apply even
        ' when the connection keeps failing.
        Dataカット.Show()
        Inpスタイル.Hide()
        inpレジ.Hide()
        Data顧客.No.BackColor = Color.White
        Data顧客.Zip.BackColor = Color.White
        Data顧客.名前.BackColor = Color.White
        Data顧客.なまえ.BackColor = Color.White
        Data顧客.市町村.BackColor = Color.White
        Data顧客.番地.BackColor = Color.White
        Data顧客.電話番号.BackColor = Color.White
        Data顧客.メール.BackColor = Color.White

        ' Retries with no limit: each failed Open shows the error, calls RestartSQL and ChkSql,
        ' and pumps UI messages before trying again. Exit Do is reached only after Open succeeds.
        Do
            sqlCnctn.ConnectionString = "" & SQL_FN_Dir & "顧客データ" & SQL_FN_Ext & ""

            Try
                'SQL接続オープン
                sqlCnctn.Open()

            Catch ex As Exception
                    If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then

                    End If
                    If InStr(ex.Message, "ユーザーの既定データベースを開けません。 ") Then

                    End If


                    Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                RestartSQL(SQLName)
                ChkSql()
                My.Application.DoEvents()
                sqlCnctn.Close()
                sqlCnctn.Dispose()
                Continue Do
            End Try
            Exit Do
        Loop
        ' Reads that are not wrapped in their own Try, such as 初回来店日 and the ポイント execute, land in
        ' the catch at the end and skip every field after them.
        Try
        sqlCmnd.Connection = sqlCnctn
        ' Str puts a leading space before a positive number, so Trim is needed: 12 becomes " 12",
        ' then "12".
        sqlCmnd.CommandText = "SELECT 名前 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))

        Try
            ' If no row matches, ExecuteScalar returns Nothing and ToString throws. This is the
            ' only field whose failure ends the whole method, so 前回来店 and 履歴呼出 do not run. A NULL
            ' column gives "" instead.
            Data顧客.名前.Text = sqlCmnd.ExecuteScalar().ToString
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:名前 " + ex.Message)
            sqlCnctn.Close()
            Exit Sub
        End Try

        sqlCmnd.CommandText = "SELECT なまえ FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
            ' Unlike the name, a failure here and in the fields below only shows a message and
            ' moves on.
            Data顧客.なまえ.Text = sqlCmnd.ExecuteScalar().ToString
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:なまえ " + ex.Message)
        End Try

        sqlCmnd.CommandText = "SELECT 郵便番号 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
            Data顧客.Zip.Text = sqlCmnd.ExecuteScalar().ToString
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:Zip " + ex.Message)
        End Try
            Dim sqlCnctn2 = New SqlConnection()
            Dim sqlCmnd2 = New SqlCommand()

        sqlCmnd.CommandText = "SELECT 住所1 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))

        Try
                Data顧客.市町村.Text = sqlCmnd.ExecuteScalar().ToString
            Catch ex As Exception
                DataMess.TopMost = False
                Message_Show("顧客データ表示:市町村 " + ex.Message)
            End Try
            ' Trimming runs even when the query failed, so it then trims whatever text was already
            ' there.
            Data顧客.市町村.Text = Trim(Data顧客.市町村.Text)

        sqlCmnd.CommandText = "SELECT 住所2 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
                Data顧客.番地.Text = sqlCmnd.ExecuteScalar().ToString
            Catch ex As Exception
                DataMess.TopMost = False
                Message_Show("顧客データ表示:番地 " + ex.Message)
            End Try
            Data顧客.番地.Text = Trim(Data顧客.番地.Text)

            ' Each of the five phone columns adds exactly one item, with a blank item for an empty
            ' column. When no query fails, item index n therefore matches column 電話(n+1). The text
            ' ends on the last non-empty phone.
            Data顧客.電話番号.Items.Clear()
            Data顧客.電話番号.Text = ""
        sqlCmnd.CommandText = "SELECT 電話1 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))

        Try
                ' The same query is executed up to three times: once for the test, once to add the
                ' item, once to set the text.
                If sqlCmnd.ExecuteScalar().ToString <> "" Then
                    Data顧客.電話番号.Items.Add(sqlCmnd.ExecuteScalar().ToString)
                    Data顧客.電話番号.Text = sqlCmnd.ExecuteScalar().ToString
                Else
                    Data顧客.電話番号.Items.Add("")
                End If
            Catch ex As Exception
                DataMess.TopMost = False
                Message_Show("顧客データ表示:電話1 " + ex.Message)
            End Try

        sqlCmnd.CommandText = "SELECT 電話2 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))

        Try
                If sqlCmnd.ExecuteScalar().ToString <> "" Then
                    Data顧客.電話番号.Items.Add(sqlCmnd.ExecuteScalar().ToString)
                    Data顧客.電話番号.Text = sqlCmnd.ExecuteScalar().ToString
                Else
                    Data顧客.電話番号.Items.Add("")
                End If
            Catch ex As Exception
                DataMess.TopMost = False
                Message_Show("顧客データ表示:電話2 " + ex.Message)
            End Try

        sqlCmnd.CommandText = "SELECT 電話3 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))

        Try
                If sqlCmnd.ExecuteScalar().ToString <> "" Then
                    Data顧客.電話番号.Items.Add(sqlCmnd.ExecuteScalar().ToString)
                    Data顧客.電話番号.Text = sqlCmnd.ExecuteScalar().ToString
                Else
                    Data顧客.電話番号.Items.Add("")
                End If
            Catch ex As Exception
                DataMess.TopMost = False
                Message_Show("顧客データ表示:電話3 " + ex.Message)
            End Try

        sqlCmnd.CommandText = "SELECT 電話4 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))

        Try
                If sqlCmnd.ExecuteScalar().ToString <> "" Then
                    Data顧客.電話番号.Items.Add(sqlCmnd.ExecuteScalar().ToString)
                    Data顧客.電話番号.Text = sqlCmnd.ExecuteScalar().ToString
                Else
                    Data顧客.電話番号.Items.Add("")
                End If
            Catch ex As Exception
                DataMess.TopMost = False
                Message_Show("顧客データ表示:電話4 " + ex.Message)
            End Try

        sqlCmnd.CommandText = "SELECT 電話5 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))

        Try
                If sqlCmnd.ExecuteScalar().ToString <> "" Then
                    Data顧客.電話番号.Items.Add(sqlCmnd.ExecuteScalar().ToString)
                    Data顧客.電話番号.Text = sqlCmnd.ExecuteScalar().ToString
                Else
                    Data顧客.電話番号.Items.Add("")
                End If
            Catch ex As Exception
                DataMess.TopMost = False
                Message_Show("顧客データ表示:電話5 " + ex.Message)
            End Try

            ' Unlike phones, empty mail columns add no item, so an item's position does not tell
            ' which メール column it came from.
            Data顧客.メール.Items.Clear()
        Data顧客.メール.Text = ""
        sqlCmnd.CommandText = "SELECT メール1 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))

        Try
                If sqlCmnd.ExecuteScalar().ToString <> "" Then
                    Data顧客.メール.Items.Add(sqlCmnd.ExecuteScalar().ToString)
                    Data顧客.メール.Text = sqlCmnd.ExecuteScalar().ToString
                End If
            Catch ex As Exception
                DataMess.TopMost = False
                Message_Show("顧客データ表示:メール1 " + ex.Message)
            End Try

        sqlCmnd.CommandText = "SELECT メール2 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
            If sqlCmnd.ExecuteScalar().ToString <> "" Then
                Data顧客.メール.Items.Add(sqlCmnd.ExecuteScalar().ToString)
                Data顧客.メール.Text = sqlCmnd.ExecuteScalar().ToString
            End If
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:メール2 " + ex.Message)
        End Try

        sqlCmnd.CommandText = "SELECT メール3 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
            If sqlCmnd.ExecuteScalar().ToString <> "" Then
                Data顧客.メール.Items.Add(sqlCmnd.ExecuteScalar().ToString)
                Data顧客.メール.Text = sqlCmnd.ExecuteScalar().ToString
            End If
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:メール3 " + ex.Message)
        End Try

        sqlCmnd.CommandText = "SELECT メール4 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
            If sqlCmnd.ExecuteScalar().ToString <> "" Then
                Data顧客.メール.Items.Add(sqlCmnd.ExecuteScalar().ToString)
                Data顧客.メール.Text = sqlCmnd.ExecuteScalar().ToString
            End If
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:メール4 " + ex.Message)
        End Try

        sqlCmnd.CommandText = "SELECT メール5 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
            If sqlCmnd.ExecuteScalar().ToString <> "" Then
                Data顧客.メール.Items.Add(sqlCmnd.ExecuteScalar().ToString)
                Data顧客.メール.Text = sqlCmnd.ExecuteScalar().ToString
            End If
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:メール5 " + ex.Message)
        End Try

        ' The birthday text is rebuilt from four columns: era, year, month, day.
        Data顧客.誕生日.Text = ""
        Dim birthTitle As String = ""

        sqlCmnd.CommandText = "SELECT 初回来店日 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        ' This read has no Try of its own, so a failure jumps to the outer catch.
        Data顧客.初回来店日.Text = sqlCmnd.ExecuteScalar().ToString

        ' This Try covers only the assignment. A failure in the execute on the following line goes
        ' to the outer catch.
        Try
            sqlCmnd.CommandText = "SELECT ポイント FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:ポイント " + ex.Message)
        End Try
        Data顧客.ポイント.Text = sqlCmnd.ExecuteScalar().ToString

        Try

            sqlCmnd.CommandText = "SELECT 誕生日元号 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
            ' The trimmed era column starts the string, and year, month and day are appended to
            ' it.
            birthTitle = Trim(sqlCmnd.ExecuteScalar().ToString)
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:誕生日元号 " + ex.Message)
        End Try

        Dim birthYear As String = ""
        Dim birthMonth As String = ""
        Dim birthDay As String = ""
        sqlCmnd.CommandText = "SELECT 誕生年 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
            birthYear = sqlCmnd.ExecuteScalar().ToString
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:誕生年 " + ex.Message)
        End Try
        ' A "0" clears everything built so far, but later parts still append. Era "平成", year 5,
        ' month 0, day 12 gives "平成5年 ", then "", then "12日". A failed read leaves "", which is
        ' not "0", so only the unit is appended.
        If birthYear <> "0" Then
            birthTitle = birthTitle + Trim(birthYear) + "年 "
        Else
            birthTitle = ""
        End If
        sqlCmnd.CommandText = "SELECT 誕生月 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
            birthMonth = sqlCmnd.ExecuteScalar().ToString
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:誕生月 " + ex.Message)
        End Try
        If birthMonth <> "0" Then
            birthTitle = birthTitle + Trim(birthMonth) + "月 "
        Else
            birthTitle = ""
        End If
        sqlCmnd.CommandText = "SELECT 誕生日 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
            birthDay = sqlCmnd.ExecuteScalar().ToString
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:誕生日 " + ex.Message)
        End Try

        If birthDay <> "0" Then
            birthTitle = birthTitle + Trim(birthDay) + "日"
        Else
            birthTitle = ""
        End If
        Data顧客.誕生日.Text = birthTitle

        sqlCmnd.CommandText = "SELECT 来店回数 FROM T_顧客情報 where 番号=" + Trim(Str(Val(Data顧客.No.Text)))
        Try
            Data顧客.来店回数.Text = sqlCmnd.ExecuteScalar().ToString
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示:来店回数 " + ex.Message)
        End Try

        ' The second Close and Dispose after the outer Try also cover the path through its catch;
        ' on the normal path they repeat these calls.
        sqlCnctn.Close()
        sqlCnctn.Dispose()

        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("顧客データ表示" + ex.Message)
        End Try
        sqlCnctn.Close()
        sqlCnctn.Dispose()

        前回来店(Trim(Str(Val(Data顧客.No.Text))))
        ' DateZenkai is parsed as a date and the day gap to today is computed. Empty or
        ' unparseable text throws and the field is blanked.
        Try
            Data顧客.SpanDay.Text = DateDiff("d", Data顧客.DateZenkai.Text, Date.Now.Date)
        Catch ex As Exception
            Data顧客.SpanDay.Text = ""
        End Try

        Try
            ' Only the first ten characters of DateZenkai are used, dropping anything after the
            ' date part. Text shorter than ten throws and blanks the field. DateDiff "m" counts
            ' month boundaries crossed, so the last day of one month to the first of the next
            ' gives 1.
            Data顧客.SpanMonth.Text = DateDiff("m", Data顧客.DateZenkai.Text.Substring(0, 10), Date.Now.Date)
        Catch ex As Exception
            ChkErrMess(ex.Message)
            Data顧客.SpanMonth.Text = ""
        End Try

        履歴呼出()

    End Sub
    ''' <summary>
    ''' Adds one to the visit count shown on the form and writes that value to the database. The
    ''' base is the form text, not the stored column, so two calls add 2, and an empty field becomes
    ''' 1.
    ''' </summary>
    Public Sub 来店回数更新()
        Dim sqlCnctn = New SqlConnection()
        Dim sqlCmnd = New SqlCommand()
        Dim chkResult As Integer

        sqlCnctn.ConnectionString = "" & SQL_FN_Dir & "顧客データ" & SQL_FN_Ext & ""
    再試行_b:
        ' Retries the open with no limit. Unlike 顧客データ表示, it does not call RestartSQL.
        Try
        sqlCnctn.Open()
        Catch ex As Exception
            ChkErrMess(ex.Message)
            Message_Show(ex.Message)
            ChkSql()
            My.Application.DoEvents()
            GoTo 再試行_b
        End Try

        sqlCmnd.Connection = sqlCnctn

        Dim kaku As String
        ' Concatenating the number avoids Str's leading space: 12 gives "12".
        kaku = Val(Data顧客.No.Text) & ""

        ' The form is updated before the update runs, so it shows the new count even if the write
        ' fails.
        Data顧客.来店回数.Text = Val(Data顧客.来店回数.Text) + 1


        Try

            Dim sets1 As String
            sets1 = "set 来店回数 = " + Data顧客.来店回数.Text

            sqlCmnd.CommandText = "update T_顧客情報 " + sets1 + " where 番号= " + kaku + ""

            ' A number that matches no row affects 0 rows and raises no error.
            chkResult = sqlCmnd.ExecuteNonQuery()


        Catch ex As Exception
            ChkErrMess(ex.Message)
            Message_Show(ex.Message)
        End Try
        ' The command is disposed on both paths, since the catch above does not leave the method.
        sqlCmnd.Dispose()
        sqlCnctn.Close()
        sqlCnctn.Dispose()

    End Sub
    ''' <summary>
    ''' Stamps today as the customer's last visit: the date goes into 前回来店日 and the day of month
    ''' into 前回来店日day. The retry loop is the same as in 来店回数更新.
    ''' </summary>
    Public Sub 顧客来店データ更新()
        Dim sqlCnctn = New SqlConnection()
        Dim sqlCmnd = New SqlCommand()
        Dim chkResult As Integer

        sqlCnctn.ConnectionString = "" & SQL_FN_Dir & "顧客データ" & SQL_FN_Ext & ""
    再試行_b:
        Try
        sqlCnctn.Open()
        Catch ex As Exception
            ChkErrMess(ex.Message)
            Message_Show(ex.Message)
            ChkSql()
            My.Application.DoEvents()
            GoTo 再試行_b
        End Try

        Try


            sqlCmnd.Connection = sqlCnctn

            Dim kaku As String
            ' The key is the Val of the number, so non-numeric text gives 0.
            kaku = Val(Data顧客.No.Text) & ""
            Try

                Dim sets1 As String
                Dim sets2 As String
                ' In a custom format "/" is the current culture's date separator, so the stored
                ' text follows that culture.
                sets1 = "set 前回来店日 = '" + Date.Now.Date.ToString("yyyy/MM/dd") + "' ,"
                ' The day has no padding: the 5th gives "5". N marks the literal as a Unicode
                ' string.
                sets2 = "前回来店日day = N'" + Date.Today.Day.ToString + "'"

                sqlCmnd.CommandText = "update T_顧客情報 " + sets1 + sets2 + " where 番号= " + kaku + ""


                chkResult = sqlCmnd.ExecuteNonQuery()


            Catch ex As Exception
                ChkErrMess(ex.Message)
                Message_Show(ex.Message)
            End Try
            ' The inner catch swallows update errors, so the outer catch handles only failures in
            ' setting up the command.
            sqlCmnd.Dispose()
        Catch ex As Exception
            ChkErrMess(ex.Message)
            Message_Show(ex.Message)
        End Try
        ' Close and Dispose run whether or not the update succeeded.
        sqlCnctn.Close()
        sqlCnctn.Dispose()
    End Sub
End Module
