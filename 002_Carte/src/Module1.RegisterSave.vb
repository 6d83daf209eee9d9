' Reads and writes cash-register records in the "Account" and "Payment" databases, using
' connection strings built from SQL_FN_Dir and SQL_FN_Ext, and recomputes the totals shown on the
' inpレジ form. Each save routine first opens a connection and retries until it opens. It then makes
' sure a row keyed by the customer number from Data顧客.No exists, and finally sends one UPDATE
' whose SET clause is assembled from the form's rows. 合計計算 turns the form's item rows into
' subtotal, tax and a rounded total. Message_Show is the error dialog used throughout, and its
' Cancel button ends the program.
Imports System.Data.SqlClient

Partial Module Module1

    ''' <summary>
    ''' Looks up Tbl1's 日付 for DBnum and recolours the Namae label at LineNum on Data履歴. It shows
    ''' FloralWhite on IndianRed when the stored date is today, and default colours otherwise.
    ''' Unlike the save routines, a failed open is reported once, DateZenkai is cleared and the
    ''' method returns without retrying.
    ''' </summary>
    Public Sub レジ済判定(DBnum As String, LineNum As Integer)
        Dim sqlCn As New SqlConnection
        Dim sqlCM As New SqlCommand

        Try
            sqlCn.Close()
            sqlCn.Dispose()
        Catch ex As Exception
        End Try

        sqlCn.ConnectionString = SQL_FN_Dir & "Account" & SQL_FN_Ext

        Try
            sqlCn.Open()
        Catch ex As Exception
            If InStr(ex.Message, "オペレーティング システム エラー 5: ") <> 0 Then

            End If

            Message_Show(ex.Message)
            Start.Mess.Text = sqlCn.ConnectionString
            Start.TopMost = False
            DataMess.TopMost = False
            ChkErrMess(ex.Message)
            ChkSql()
            System.Windows.Forms.Application.DoEvents()
            Data顧客.DateZenkai.Text = ""
            Exit Sub
        End Try
        ' Server_Retry is set to 1 only after the open has succeeded.
        Server_Retry = 1

        sqlCM.Connection = sqlCn

        sqlCM.CommandText = "SELECT 日付 FROM Tbl1 where 番号=@番号"
        sqlCM.Parameters.AddWithValue("@番号", DBnum)
        Try
            ' With no matching row, ExecuteScalar returns Nothing and ToString throws; the empty
            ' Catch then leaves the label as it was. A NULL date gives DBNull, whose text is
            ' empty, so the colours are also left alone.
            If Len(sqlCM.ExecuteScalar.ToString) <> 0 Then
                ' DateDiff with "d" counts calendar-day boundaries, so 0 means the stored date
                ' falls on today, whatever its time part.
                If DateDiff("d", Date.Now.Date, sqlCM.ExecuteScalar) = 0 Then
                    Data履歴.Namae(LineNum).BackColor = Color.FloralWhite
                    Data履歴.Namae(LineNum).ForeColor = Color.IndianRed
                Else
                    Data履歴.Namae(LineNum).BackColor = Data履歴.BackColor
                    Data履歴.Namae(LineNum).ForeColor = Color.Black
                End If
            End If
        Catch ex As Exception

        End Try
        sqlCn.Close()

    End Sub

    '-- レジ金額 貸借項目別保存（１＝貸方 ２＝借方）------------------------
    Public Sub レジ金額登録(日付 As Date, 項目 As Integer, 金額 As Integer, 主担当 As String)

        Dim i As Integer
        Dim Tblnum As Integer

        ' 項目 0 returns at once, before the display is touched or any connection is opened.
        If 項目 = 0 Then
            Exit Sub
        End If

        inpレジ.InpレジHyouzi_Zero()

        Dim sqlCn As New SqlConnection
        Dim sqlCM As New SqlCommand

        sqlCn.ConnectionString = SQL_FN_Dir & "Account" & SQL_FN_Ext
        ' Open is retried until it succeeds. Each failure goes through Message_Show, where
        ' pressing Cancel ends the program, so that button is the only way out of this loop.
        Do
            Try
                sqlCn.Open()
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                System.Windows.Forms.Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop
        Server_Retry = 1
        sqlCM.Connection = sqlCn

        ' For every table from Tbl0 to TblReziTblMax inclusive, a row with only 番号 is inserted
        ' when none exists, so the later UPDATE has a row to change. The number goes through Val,
        ' so "0123" becomes 123.
        For Tblnum = 0 To ReziTblMax
            sqlCM.CommandText = "SELECT COUNT(*) FROM Tbl" & Trim(Str(Tblnum)) & " where 番号= " & Trim(Str(Val(Data顧客.No.Text)))
            i = sqlCM.ExecuteScalar
            If i <> 0 Then

            Else
                sqlCM.CommandText = "INSERT INTO Tbl" & Trim(Str(Tblnum)) & " (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
                Try
                    sqlCM.ExecuteScalar()
                Catch ex As Exception
                End Try
            End If
            System.Windows.Forms.Application.DoEvents()
        Next

        Dim itemS As String
        itemS = ""
        ' Trim(Str()) strips the leading space Str gives positive numbers. For example, 項目 2 and
        ' 金額 1500 yield "kingaku2 = '1500'" beside syutantou.
        itemS = "番号='" & Trim(Str(Val(Data顧客.No.Text))) & "', "
        itemS = itemS & "syutantou =  @syutantou,"
        sqlCM.Parameters.AddWithValue("@syutantou", 主担当)
        itemS = itemS & " kingaku" & Trim(Str(項目)) & " = "
        itemS = itemS & "'" & Trim(Str(金額)) & "'"

        ' Only Tbl0 is updated, whichever 項目 is passed, and any error is ignored.
        sqlCM.CommandText = "UPDATE Tbl0 SET " & itemS & " where 番号= " & Trim(Str(Val(Data顧客.No.Text)))
        Try
            sqlCM.ExecuteScalar()
        Catch ex As Exception
        End Try

        sqlCn.Close()
        sqlCn.Dispose()

    End Sub

    ''' <summary>
    ''' Builds subtotal, tax and total from rows 1 to 金額.Length-1; index 0 is skipped.
    ''' </summary>
    Public Sub 合計計算()

        Dim 税込 As Integer
        Dim 税 As Integer
        Dim ii As Integer
        Dim 消費税 As Integer
        Dim sion As Double
        Dim zion As Double
        Dim mod_goukei As Integer
        Dim 丸める無し As Double

        税込 = 0
        税 = 0
        消費税 = Val(inpレジ.設定消費税.Text)
        sion = 1 + 消費税 / 100
        ' zion is the rate as a fraction: a setting of 10 gives 0.1.
        zion = 消費税 / 100
        ' An exception inside the loop keeps the sums gathered so far and skips the remaining
        ' rows.
        Try
            For ii = 1 To inpレジ.金額.Length - 1
                ' The four markers are tested independently. "別" rows add amount × rate to the
                ' tax, while "込" rows add no tax and show 0. "-" rows subtract and turn red. For
                ' example, at 10%, "+別" 1000 and "-込" 200 give 小計 800, 消費税 100 and a total of 900.
                If InStr(inpレジ.種別(ii).Text, "+別") <> 0 Then
                    税込 = 税込 + Val(inpレジ.金額(ii).Text)
                    inpレジ.税額(ii).Text = Val(inpレジ.金額(ii).Text) * zion
                    税 = 税 + Val(inpレジ.金額(ii).Text) * zion
                    inpレジ.金額(ii).ForeColor = Color.Black
                    inpレジ.税額(ii).ForeColor = Color.Black
                End If
                If InStr(inpレジ.種別(ii).Text, "-別") <> 0 Then
                    税込 = 税込 - Val(inpレジ.金額(ii).Text)
                    inpレジ.税額(ii).Text = Val(inpレジ.金額(ii).Text) * zion
                    税 = 税 - Val(inpレジ.金額(ii).Text) * zion
                    inpレジ.金額(ii).ForeColor = Color.Red
                    inpレジ.税額(ii).ForeColor = Color.Red

                End If
                If InStr(inpレジ.種別(ii).Text, "+込") <> 0 Then
                    税込 = 税込 + Val(inpレジ.金額(ii).Text)
                    inpレジ.税額(ii).Text = "0"
                    inpレジ.金額(ii).ForeColor = Color.Black
                    inpレジ.税額(ii).ForeColor = Color.Black
                End If
                If InStr(inpレジ.種別(ii).Text, "-込") <> 0 Then
                    税込 = 税込 - Val(inpレジ.金額(ii).Text)
                    inpレジ.税額(ii).Text = "0"
                    inpレジ.金額(ii).ForeColor = Color.Red
                    inpレジ.税額(ii).ForeColor = Color.Red


                End If
            Next
        Catch ex As Exception

        End Try
        ' The change field is cleared so it no longer reflects the previous total.
        inpレジ.inp釣り銭.Text = ""
        inpレジ.小計.Text = 税込
        inpレジ.消費税.Text = 税

        mod_goukei = 税込 + 税
        丸める無し = Val(inpレジ.設定合計金額.Text)

        ' 設定合計金額 chooses how 税込 + 税 is rounded. Any other value, such as 0 or 1, leaves it
        ' unrounded. For a negative total, Mod is negative, so no branch adds and the amount is cut
        ' toward zero.
        inpレジ.合計.Text = mod_goukei
        Select Case 丸める無し
            ' Case 2 drops the ones digit: 1234 becomes 1230.
            Case 2
                mod_goukei = (CLng(Val(mod_goukei)) \ 10) * 10      '1の位を0：切り捨て
                inpレジ.合計.Text = mod_goukei
            ' Case 3 rounds up to ten only when the ones digit is nonzero: 1231 becomes 1240,
            ' while 1230 stays.
            Case 3
                inpレジ.合計.Text = (CLng(Val(mod_goukei)) \ 10) * 10     '1の位を0：切り上げ
                If (mod_goukei Mod 10) >= 1 Then
                    inpレジ.合計.Text = Val(inpレジ.合計.Text) + 10
                End If
            ' Case 4 rounds half up on the ones digit: 1234 becomes 1230 and 1235 becomes 1240.
            Case 4
                inpレジ.合計.Text = (mod_goukei \ 10) * 10       '1の位を0：四捨五入
                Select Case mod_goukei Mod 10
                    Case 1 To 4
                    Case 5 To 9
                        inpレジ.合計.Text = Val(inpレジ.合計.Text) + 10
                End Select
            ' Case 5 moves to the next multiple of 5: 1231 to 1235 become 1235, 1236 becomes 1240,
            ' and 1230 stays.
            Case 5
                inpレジ.合計.Text = (mod_goukei \ 10) * 10       '1の位を05：5円単位
                Select Case mod_goukei Mod 10
                    Case 1 To 5
                        inpレジ.合計.Text = Val(inpレジ.合計.Text) + 5

                    Case 6 To 9
                        inpレジ.合計.Text = Val(inpレジ.合計.Text) + 10
                End Select
            ' Cases 6 to 9 repeat the same four rules at the hundreds: 6 drops the last two
            ' digits, 7 rounds up, 8 rounds half up, and 9 moves to the next 50. Under case 9,
            ' 1201 becomes 1250 and 1251 becomes 1300.
            Case 6
                inpレジ.合計.Text = (mod_goukei \ 100) * 100     '10の位を0：切り捨て
            Case 7
                inpレジ.合計.Text = (mod_goukei \ 100) * 100 '10の位を0：切り上げ
                If (mod_goukei Mod 100) >= 1 Then              '1円以上なら
                    inpレジ.合計.Text = Val(inpレジ.合計.Text) + 100
                End If
            Case 8
                inpレジ.合計.Text = (mod_goukei \ 100) * 100 '10の位を0：四捨五入
                Select Case mod_goukei Mod 100
                    Case 1 To 49
                    Case 50 To 99

                        inpレジ.合計.Text = Val(inpレジ.合計.Text) + 100

                End Select
            Case 9
                inpレジ.合計.Text = (mod_goukei \ 100) * 100 '10の位を0：50円単位
                Select Case mod_goukei Mod 100
                    Case 1 To 50
                        inpレジ.合計.Text = Val(inpレジ.合計.Text) + 50

                    Case 51 To 99
                        inpレジ.合計.Text = Val(inpレジ.合計.Text) + 100
                End Select
        End Select

    End Sub

    ' -- レジデータ保存 -----------------------------------------------------------------------------------------------
    Public Sub レジ保存(Tblnum As String)
        Dim sqlCn As New SqlConnection
        Dim sqlCM As New SqlCommand

        sqlCn.ConnectionString = SQL_FN_Dir & "Account" & SQL_FN_Ext
        Do
            Try
                sqlCn.Open()
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                System.Windows.Forms.Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop
        sqlCM.Connection = sqlCn
        Dim i As Integer

        For i = 0 To ReziTblMax
            sqlCM.CommandText = "SELECT COUNT(*) FROM Tbl" & Trim(Str(i)) & " where 番号= " & Trim(Str(Val(Data顧客.No.Text)))
            Dim CommitNo As Integer
            CommitNo = sqlCM.ExecuteScalar
            If CommitNo <> 0 Then
            Else
                sqlCM.CommandText = "INSERT INTO Tbl" & Trim(Str(i)) & " (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
                Try
                    sqlCM.ExecuteScalar()
                Catch ex As Exception

                End Try
            End If
            System.Windows.Forms.Application.DoEvents()
        Next


        Dim itemS As String
        itemS = ""

        ' For tables 0 and 1 the date field is first set to today. The value written below,
        ' however, is parsed from inpレジ_Hiduke_Text, not from this control.
        If Int(Tblnum) = 0 Or Int(Tblnum) = 1 Then inpレジ.Hiduke.Text = Date.Now.ToShortDateString()
        Debug.Print("テーブル番号= " & Tblnum & " 日付= " & Date.Parse(inpレジ_Hiduke_Text))

        itemS = "番号='" & Trim(Str(Val(Data顧客.No.Text))) & "', "
        ' Date.Parse's result is concatenated as text, so the stored literal follows the current
        ' culture's date format.
        itemS = itemS & "日付='" & Date.Parse(inpレジ_Hiduke_Text) & "', "

        itemS = itemS & "syutantou =  @syutantou"
        sqlCM.Parameters.AddWithValue("@syutantou", inpレジ.inp主担当者.Text)
        Dim g As Integer
        ' Each row g adds four columns, each with its own parameter. For example, g=1 appends ",
        ' syubetu1= @syubetu1, kingaku1 = @kingaku1, tantou1 = @tantou1, Assist1 = @Assist1". The
        ' leading comma joins it to the clause before, and no comma follows Assist.
        For g = 1 To KaikeiKoumokuMax
            itemS = itemS & ","
            itemS = itemS & " syubetu" & Trim(Str(g)) & "=  @syubetu" & Trim(Str(g)) & ","
            sqlCM.Parameters.AddWithValue("@syubetu" & Trim(Str(g)), inpレジ.種別(g).Text)
            itemS = itemS & " kingaku" & Trim(Str(g)) & " =  @kingaku" & Trim(Str(g)) & ","
            sqlCM.Parameters.AddWithValue("@kingaku" & Trim(Str(g)), inpレジ.金額(g).Text)
            itemS = itemS & " tantou" & Trim(Str(g)) & " =  @tantou" & Trim(Str(g)) & ","
            sqlCM.Parameters.AddWithValue("@tantou" & Trim(Str(g)), inpレジ.担当者(g).Text)
            itemS = itemS & " Assist" & Trim(Str(g)) & " =  @Assist" & Trim(Str(g))
            sqlCM.Parameters.AddWithValue("@Assist" & Trim(Str(g)), inpレジ.アシスタント(g).Text)
        Next
        sqlCM.CommandText = "UPDATE Tbl" & Tblnum & " SET " & itemS & " where 番号= " & Trim(Str(Val(Data顧客.No.Text)))
        Try
            ' Unlike the other saves, a failed UPDATE is shown to the user, and Cancel there ends
            ' the program.
            sqlCM.ExecuteScalar()
        Catch ex As Exception
            Message_Show(ex.Message)
            ChkErrMess(ex.Message)

        End Try
        sqlCn.Close()
        sqlCn.Dispose()

    End Sub

    '-- 領収保存 -------------------------------------------------------
    Public Sub 領収保存()
        ' Saves the same row layout as レジ保存, but always into Tbl1 of the Payment database.
        Dim sqlCn As New SqlConnection
        Dim sqlCM As New SqlCommand

        sqlCn.ConnectionString = SQL_FN_Dir & "Payment" & SQL_FN_Ext
        Do
            Try
                sqlCn.Open()
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                System.Windows.Forms.Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop
        sqlCM.Connection = sqlCn

        ' The insert is attempted unconditionally and its failure is ignored, so the UPDATE runs
        ' whether or not a row already existed.
        sqlCM.CommandText = "INSERT INTO Tbl1 (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
        Try
            sqlCM.ExecuteScalar()
        Catch ex As Exception
        End Try

        System.Windows.Forms.Application.DoEvents()

        Dim itemS As String
        itemS = ""
        itemS = "番号='" & Trim(Str(Val(Data顧客.No.Text))) & "', "
        ' The date is parsed here from the Hiduke control itself, and a parse failure is not
        ' caught in this method.
        itemS = itemS & "日付='" & Date.Parse(inpレジ.Hiduke.Text) & "', "

        itemS = itemS & "syutantou =  @syutantou"
        sqlCM.Parameters.AddWithValue("@syutantou", inpレジ.inp主担当者.Text)
        Dim g As Integer
        For g = 1 To KaikeiKoumokuMax
            itemS = itemS & ","
            itemS = itemS & " syubetu" & Trim(Str(g)) & "=  @syubetu" & Trim(Str(g)) & ","
            sqlCM.Parameters.AddWithValue("@syubetu" & Trim(Str(g)), inpレジ.種別(g).Text)
            itemS = itemS & " kingaku" & Trim(Str(g)) & " =  @kingaku" & Trim(Str(g)) & ","
            sqlCM.Parameters.AddWithValue("@kingaku" & Trim(Str(g)), inpレジ.金額(g).Text)
            itemS = itemS & " tantou" & Trim(Str(g)) & " =  @tantou" & Trim(Str(g)) & ","
            sqlCM.Parameters.AddWithValue("@tantou" & Trim(Str(g)), inpレジ.担当者(g).Text)
            itemS = itemS & " Assist" & Trim(Str(g)) & " =  @Assist" & Trim(Str(g))
            sqlCM.Parameters.AddWithValue("@Assist" & Trim(Str(g)), inpレジ.アシスタント(g).Text)
        Next

        ' The key is bound from the raw No text, not the Val-converted number the other statements
        ' embed.
        sqlCM.CommandText = "UPDATE Tbl1 SET " & itemS & " where 番号= @番号"
        sqlCM.Parameters.AddWithValue("@番号", Data顧客.No.Text)
        Try
            sqlCM.ExecuteScalar()
        Catch ex As Exception
            Message_Show(ex.Message & "領収保存")
            ChkErrMess(ex.Message)
        End Try

        sqlCn.Close()
        sqlCn.Dispose()
    End Sub

    ''' <summary>
    ''' Both forms drop TopMost so the message box can appear above them, but only DataMess is made
    ''' topmost again afterwards. Cancel runs End, which stops the whole program at once.
    ''' </summary>
    Public Sub Message_Show(Msg As String)
        Dim res As MsgBoxResult

        DataMess.TopMost = False
        Start.TopMost = False
        res = MsgBox(vbCrLf & Msg & vbCrLf & "□□□　キャンセルで終了します。□□□",
                         MsgBoxStyle.OkCancel)
        DataMess.TopMost = True

        If res = MsgBoxResult.Cancel Then
            End
        End If
    End Sub

    Public Sub SQLBackUp()
    End Sub

    ''' <summary>
    ''' Shakes Data顧客 up by 19 pixels (10, 5, 3, 1) and back down by the same steps. After each step
    ''' a DoEvents repaints and the thread sleeps 100 ms, so the UI thread is blocked for about 900
    ''' ms. Top is then set to 0 no matter where the form started.
    ''' </summary>
    Public Sub data顧客MoveUp()
        Data顧客.Top = Data顧客.Top - 10
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(100)
        Data顧客.Top = Data顧客.Top - 5
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(100)
        Data顧客.Top = Data顧客.Top - 3
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(100)
        Data顧客.Top = Data顧客.Top - 1
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(100)
        Data顧客.Top = Data顧客.Top + 1
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(100)
        Data顧客.Top = Data顧客.Top + 3
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(100)
        Data顧客.Top = Data顧客.Top + 5
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(100)
        Data顧客.Top = Data顧客.Top + 10
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(100)
        Data顧客.Top = 0
        System.Windows.Forms.Application.DoEvents()
        Threading.Thread.Sleep(100)
    End Sub
End Module
