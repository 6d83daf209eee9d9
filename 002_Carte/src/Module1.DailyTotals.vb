' Builds the daily totals for one month and stores them. 日計計算 reads every sale row of that month's
' journal database (Tbl1) and adds each amount to Nikkei for its day. It then reads every row of
' the month's payment database (T_Payment) and adds each amount to Syuunyuu or Sisyutu according
' to its 増減 value, and it writes all 31 days to the Nikkei database. For the current month it also
' copies today's payment rows into the ReziSyuusi Syuusi table, which it empties first, and it
' fills the inp金種 form. The month-end balance is carried into next month's journal through 繰越金額読込
' and 翌月繰越金額書込. Missing journal and payment databases are made by copying template .mdf/.ldf
' files, and each connection retries until it opens.
Partial Module Module1
    '#################################################################################
    '日計計算
    '#################################################################################
    Public Sub 日計計算(F_Year As String, F_Month As String)
        Dim Days As Integer
        Dim worekj As Date
        ' Only this month's computation sets today's count sheet (inp金種) and next month's carry;
        ' another month shown in 日計 or 月別売上表示 fills the day totals alone.
        Dim ThisMonth As Boolean = Val(F_Year) = Date.Now.Year And Val(F_Month) = Date.Now.Month

        ' The wait cursor, the DataMess dialog and the disabled Data日計 grid are all put back
        ' together at the end of this routine.
        Cursor.Current = Cursors.WaitCursor
        DataMess.Show()
        DataMess.Timer.Enabled = True
        DataMess.Mess2.Text = "日計データ準備中。"

        Data日計.Enabled = False
        ' The module-level totals are zeroed here so that a second call never adds to the figures
        ' of an earlier month.
        SouGoukei = 0
        SouSyuunyuu = 0
        SouSisyutu = 0
        My.Application.DoEvents()

        ' The same connection and command objects are reused for the journal, payment and Nikkei
        ' databases in turn, and the connection string is set again before each open.
        Dim cnJ As New SqlClient.SqlConnection
        Dim cmJ As New SqlClient.SqlCommand

        'レジ収支テーブルの初期化
        レジ収支テーブル初期化()

        Dim PCT As String
        ' PCT is the year and the month joined by a backslash, and it serves as both subfolder and
        ' file name under the Jurnal and Payment directories.
        PCT = F_Year & "\" & F_Month
        Dim IDXX As Integer
        ' Days are indexed 1 to 31, so element 0 of these arrays is never used.
        For IDXX = 1 To 31
            Nikkei(IDXX) = 0
        Next
        '月度の ジャーナル を計算
        If IO.File.Exists(JurnalDir & PCT & ".mdf") Then
        Else
            ' With no journal file, the sales loop is skipped. Sales then add nothing to
            ' SouGoukei or the day totals, which were reset above.
            GoTo 月度計算
        End If

        Dim i, j, jj As Integer
        Dim seikyuu8, seikyuu1, Tekiyou1 As String
        ' When the open fails, the error is reported and ChkSql is called, and the loop tries
        ' again with no limit until the open succeeds.
        Do
            cnJ.ConnectionString = SQL_FN_Dir & "Jurnal\" & PCT & SQL_FN_Ext
            Try
                cnJ.Open() '接続を開く
                Exit Do
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                Call ChkSql()
            End Try
        Loop

        cmJ.Connection = cnJ
        '１ヶ月度.mdfの コンタクト\jurnal に登録されている 顧客数のカウント
        cmJ.CommandText = "SELECT count(*) FROM Tbl1"
        ' The row count is used as the highest 番号 to read, so this relies on 番号 running from 1 to
        ' the count with no gaps.
        i = cmJ.ExecuteScalar()

        seikyuu8 = ""
        seikyuu1 = ""
        Tekiyou1 = ""

        SouGoukei = 0

        jj = 0

        For IDXX = 1 To i
            seikyuu8 = ""

            ' Each column is fetched by a separate scalar query on 番号 instead of reading the row
            ' once.
            cmJ.CommandText = "SELECT 顧客番号 FROM Tbl1 where 番号=" & Trim(Str(IDXX))
            Try


                ' A missing row returns Nothing, which VB treats as equal to "", so that row is
                ' skipped below. A failed conversion leaves the "" set before the Try.
                seikyuu8 = cmJ.ExecuteScalar()

            Catch ex As Exception
            End Try

            My.Application.DoEvents()

            If seikyuu8 = "" Then
                Continue For
            End If

            cmJ.CommandText = "SELECT 日付 FROM Tbl1 where 番号=" & Trim(Str(IDXX))
            Try

                ' If this query fails, the row is skipped.
                worekj = cmJ.ExecuteScalar()
            Catch ex As Exception
                Continue For
            End Try

            cmJ.CommandText = "SELECT 合計金額 FROM Tbl1 where 番号=" & Trim(Str(IDXX))
            Try

                ' Days holds the row's 合計金額 despite its name, and a failed read counts the sale as
                ' 0.
                Days = cmJ.ExecuteScalar()
            Catch ex As Exception

                Days = 0
            End Try
            Dim day As Integer
            ' The day of 日付 picks the slot. A sale dated the 15th worth 3000 adds 3000 to both
            ' Nikkei(15) and SouGoukei.
            day = Val(worekj.Day.ToString)
            Nikkei(day) += Days

            SouGoukei += Days

        Next

        cnJ.Close()
        cnJ.Dispose()
        '-------------------------------
月度計算: '月度0の計算時に ジャーナルファイルがない
        Dim col, cln As Integer
        cln = Data日計.DGV.ColumnCount
        col = Data日計.DGV.ColumnCount - 1
        Dim wkday(col) As Integer

        Dim a As Integer
        Dim b As Integer
        ' Every grid cell's background is reset to Ivory before new figures are shown.
        For a = 0 To Data日計.DGV.RowCount - 1
            For b = 0 To Data日計.DGV.ColumnCount - 1
                Data日計.DGV.Item(b, a).Style.BackColor = Color.Ivory
            Next
        Next
        '-------------------------------
        If IO.File.Exists(PaymentDir & PCT & ".mdf") Then
        Else
            ' A month with no payment database gets one copied from the template before the
            ' connection below is tried.
            SendMEssageToAttention(PCT & "月度の 集計ファイルを作成します。")
            Call 領収ファイル作成(PCT)
        End If

        Do
            cnJ.ConnectionString = SQL_FN_Dir & "Payment\" & PCT & SQL_FN_Ext
            Try
                cnJ.Open() '接続を開く
                Exit Do
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                Call ChkSql()
            End Try
        Loop

        cmJ.Connection = cnJ
        '領収データの件数のカウント
        cmJ.CommandText = "SELECT count(*) FROM T_Payment"
        ' As with the journal, payment rows are read by 番号 from 1 to this count.
        i = cmJ.ExecuteScalar()

        Dim Tekiyou10, uriage3 As String

        ' Today's payment rows are selected by 日付 in yyyy/MM/dd form. The query is used only when
        ' the current month is being computed.
        uriage3 = "SELECT 日付,摘要,増減,金額 FROM T_Payment where 日付 = '" & Date.Now.ToString("yyyy/MM/dd") & "'"

        If ThisMonth Then Call SrchSQLdata収支(uriage3, PCT)

        ' Payment totals are cleared here, after the sales pass, because the payment loop below
        ' rebuilds them from nothing.
        SouSyuunyuu = 0
        SouSisyutu = 0
        For IDXX = 1 To 31
            Syuunyuu(IDXX) = 0
            Sisyutu(IDXX) = 0
        Next

        For IDXX = 1 To i '1から 領収データの件数 繰り返し

            cmJ.CommandText = "SELECT 日付 FROM T_Payment where 番号=" & Trim(Str(IDXX))
            Try

                worekj = cmJ.ExecuteScalar()
            Catch ex As Exception
                ' A row whose date can't be read adds nothing to any total and isn't copied to the
                ' register table.
                Continue For
            End Try

            cmJ.CommandText = "SELECT 金額 FROM T_Payment where 番号=" & Trim(Str(IDXX))
            Try

                Days = cmJ.ExecuteScalar()
            Catch ex As Exception

                Days = 0
            End Try

            cmJ.CommandText = "SELECT 増減 FROM T_Payment where 番号=" & Trim(Str(IDXX))
            Try

                Tekiyou1 = cmJ.ExecuteScalar()
            Catch ex As Exception

                Tekiyou1 = ""
            End Try


            Dim day, zougen As String
            ' day is a String here, and VB converts it to an Integer when it is used as an array
            ' index.
            day = worekj.Day.ToString
            zougen = Trim(Tekiyou1)
            ' "+" and "収入" both count as income, and "-" and "支出" both count as spending. Any
            ' other value adds to no total, though a row dated today is still written to Syuusi as
            ' 支出.
            Select Case zougen
                Case "+"
                    ' "収入" 
                    Syuunyuu(day) += Days

                    SouSyuunyuu += Days
                Case "収入"
                    ' "収入" 
                    Syuunyuu(day) += Days

                    SouSyuunyuu += Days
                Case "-"
                    ' "支出" 
                    Sisyutu(day) += Days

                    ' The day slot grows by the amount while SouSisyutu shrinks by it. A 500
                    ' spending on day 3 gives Sisyutu(3) 500 and SouSisyutu −500, so the month
                    ' total is negative or zero.
                    SouSisyutu -= Days
                Case "支出"
                    ' "支出" 
                    Sisyutu(day) += Days

                    SouSisyutu -= Days
                Case Else
            End Select
            ' 日が 本日ならば
            If worekj.Date = Date.Now.Date Then
                ' Only rows dated today reach the register table. A failed 摘要 read or insert is
                ' ignored so the loop carries on.
                cmJ.CommandText = "SELECT 摘要 FROM T_Payment where 番号=" & Trim(Str(IDXX))
                Try
                    ' コンテクトのIDXX TEkiyo を取得
                    Tekiyou10 = cmJ.ExecuteScalar()


                    Call レジ締め収支作成(Tekiyou10, Days, Tekiyou1)


                Catch ex As Exception

                End Try
                'レジの収支を書く。

            End If

        Next

        If ThisMonth Then
            ' This reads 先月繰越 from the current month's journal. If that read fails, Tukihazime
            ' keeps its old text, and Val turns non-numeric text into 0.
            Call 繰越金額読込()
            Dim ZenGetuKuri As Integer
            ZenGetuKuri = Val(inp金種.Tukihazime.Text)

            ' Month-end balance = sales + carry from last month + income + SouSisyutu, and
            ' SouSisyutu is already negative. Sales 100000, carry 20000, income 5000 and spending
            ' 3000 give 122000.
            inp金種.Tukizime.Text = SouGoukei + ZenGetuKuri + SouSyuunyuu + SouSisyutu

            ' This must follow the assignment above, because it writes Tukizime's text into next
            ' month's journal.
            Call 翌月繰越金額書込()
        End If
        ' They are cleared after use, leaving only the per-day arrays to be read below.
        SouSyuunyuu = 0
        SouSisyutu = 0

        cnJ.Close()
        cnJ.Dispose()

        Do
            ' Nikkei is a single database, not one per month, so each call overwrites the same 31
            ' day rows.
            cnJ.ConnectionString = SQL_FN_Dir & "Nikkei" & SQL_FN_Ext
            Try
                cnJ.Open() '接続を開く
                Exit Do
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then

                End If
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                Call ChkSql()
            End Try
        Loop
        cmJ.Connection = cnJ

        Dim SetStr As String
        SetStr = ""
        ' Each day is written with an UPDATE keyed on 日, so all 31 rows must already exist. Days
        ' past the month's end are written as 0 because the arrays were reset.
        For IDXX = 1 To 31
            Try
                SetStr = "日='" & Trim(Str(Val(IDXX))) & "',"
                Try
                    ' Str puts a leading space before numbers that aren't negative, and Trim
                    ' removes it before the value goes into the SQL text.
                    SetStr = SetStr & " 合計='" & Trim(Str(Nikkei(IDXX))) & "',"
                Catch ex As Exception
                    SetStr &= " 合計='0',"
                End Try
                Try
                    SetStr = SetStr & " 収入='" & Trim(Str(Syuunyuu(IDXX))) & "',"
                Catch ex As Exception
                    SetStr &= " 収入='0',"
                End Try
                Try
                    SetStr = SetStr & " 支出='" & Trim(Str(Sisyutu(IDXX))) & "'"
                Catch ex As Exception
                    SetStr &= " 支出='0'"
                End Try
                cmJ.CommandText = "UPDATE Nikkei SET " & SetStr & "where 日= '" & Trim(Str(Val(IDXX))) & "'"
                ' A failed update is reported and the loop goes on to the next day.
                cmJ.ExecuteScalar()
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
            End Try
        Next

        cnJ.Close()
        cnJ.Dispose()

        If ThisMonth Then
            Try
                ' Today's figures go both to the Day* module variables and to the inp金種 text
                ' boxes. If the read fails, both get 0.
                DaySouGoukei = Nikkei(Date.Now.Day)
                inp金種.Uriage.Text = Nikkei(Date.Now.Day)
            Catch ex As Exception
                DaySouGoukei = 0
                inp金種.Uriage.Text = 0
            End Try
            Try
                DaySouSyuunyuu = Syuunyuu(Date.Now.Day)
                inp金種.Syuunyuu.Text = Syuunyuu(Date.Now.Day)
            Catch ex As Exception
                DaySouSyuunyuu = 0
                inp金種.Syuunyuu.Text = 0
            End Try
            Try
                DaySouSisyutu = Sisyutu(Date.Now.Day)
                inp金種.Sisyutu.Text = Sisyutu(Date.Now.Day)
            Catch ex As Exception
                DaySouSisyutu = 0
                inp金種.Sisyutu.Text = 0
            End Try

            ' Today's total is sales + income − spending. Sisyutu is positive per day, so it is
            ' subtracted here, while Tukizime adds the negative SouSisyutu.
            inp金種.Goukei.Text = Nikkei(Date.Now.Day) + Syuunyuu(Date.Now.Day) - Sisyutu(Date.Now.Day)
        End If
        Cursor.Current = Cursors.Default
        Data日計.Enabled = True
        DataMess.Timer.Enabled = False
        DataMess.Mess2.Text = ""
        DataMess.Hide()
    End Sub
    '##################################################################################################################

    Sub 領収ファイル作成(filename As String)
        Dim ptr As Integer
        Dim FNdir As String
        Dim FNnum As String

        Try
            ' MkDir throws when the folder exists, and ignoring that error lets the copy go ahead.
            MkDir(PaymentDir)
        Catch ex As Exception
        End Try

        ' The text before the first backslash becomes the year folder and the text after it
        ' becomes the file name.
        ptr = filename.IndexOf("\")
        FNdir = Strings.Left(filename, ptr)
        FNnum = Microsoft.VisualBasic.Right(filename, Len(filename) - ptr - 1)
        Try
            MkDir(PaymentDir & FNdir)
        Catch ex As Exception
        End Try

        Dim FileMei As String

        FileMei = AppDir & "\Payment\" & FNdir & "\" & FNnum
        Try
            ' The template database and its log file are copied and overwrite any file already
            ' there. Each copy reports its own failure.
            My.Computer.FileSystem.CopyFile(AppDir & "\org\Payment_org.mdf", FileMei & ".mdf", True)
        Catch ex As Exception
            Message_Show(ex.Message)
        End Try

        Try
            My.Computer.FileSystem.CopyFile(AppDir & "\org\Payment_org_log.ldf", FileMei & "_log.ldf", True)
        Catch ex As Exception
            Message_Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reads 先月繰越 from row id=1 of T_繰越 in the current month's journal into Tukihazime. If the
    ''' journal doesn't exist yet, it is first made from the template.
    ''' </summary>
    Sub 繰越金額読込()
        ' 前月繰り越し金額を取り出す

        Dim cnJ As New SqlClient.SqlConnection
        Dim cmJ As New SqlClient.SqlCommand

        Dim FNday As String


        FNday = Date.Now.Year.ToString & "\" & Date.Now.Month.ToString
        If IO.File.Exists(JurnalDir & FNday & ".mdf") Then
        Else
            Call ジャーナル作成(Date.Now.Year, Date.Now.Month)
        End If
        Do
            cnJ.ConnectionString = SQL_FN_Dir & "Jurnal\" & FNday & SQL_FN_Ext
            Try
                cnJ.Open() '接続を開く
                Exit Do
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                Call ChkSql()
            End Try
        Loop

        cmJ.Connection = cnJ

        Try
            cmJ.CommandText = "SELECT 先月繰越 FROM T_繰越 where id=1"
            ' Int drops any fraction and Str adds a leading space, which Val ignores when 日計計算
            ' reads the text back.
            inp金種.Tukihazime.Text = Str(Int(cmJ.ExecuteScalar()))
        Catch ex As Exception
        End Try

        cnJ.Close()
        cnJ.Dispose()

    End Sub
    ''' <summary>
    ''' Writes Tukizime into 先月繰越 of the next month's journal, so that month starts from this
    ''' month's closing balance.
    ''' </summary>
    Sub 翌月繰越金額書込()
        ' 来月の 前月繰り越し金額を書き込む

        Dim cnJ As New SqlClient.SqlConnection
        Dim cmJ As New SqlClient.SqlCommand

        ' This already creates next month's journal when it is missing, so the same check below
        ' normally finds the file present.
        Call ジャーナルファイル確認()

        Dim PCT As String
        Dim TukiX As Integer
        Dim Toshi As Integer
        ' December rolls over to January of the following year, and any other month just adds one:
        ' month 12 gives 1 and year+1, month 5 gives 6 and the same year.
        If Date.Now.Month = 12 Then
            TukiX = 1
            Toshi = Date.Now.Year + 1
        Else
            TukiX = Date.Now.Month + 1
            Toshi = Date.Now.Year
        End If
        PCT = Toshi.ToString & "\" & TukiX.ToString
        If IO.File.Exists(JurnalDir & PCT & ".mdf") Then
        Else
            Call ジャーナル作成(Toshi, TukiX)
        End If

        Do
            cnJ.ConnectionString = SQL_FN_Dir & "Jurnal\" & PCT & SQL_FN_Ext
            Try
                cnJ.Open() '接続を開く
                Exit Do
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then

                End If
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                Call ChkSql()
                ' After a failed open, folder permissions are granted on the Jurnal directory and
                ' the connection is closed before the next try.
                Call SendCMD_AddEveryOne_AndFullControl(SQL_FN_Dir & "Jurnal\")
                cnJ.Close()
                cnJ.Dispose()

            End Try
        Loop

        cmJ.Connection = cnJ

        Try
            ' The text box value goes straight into the SQL. If it isn't a number the update fails
            ' silently and the stored carry stays as it was.
            cmJ.CommandText = "update T_繰越 set 先月繰越= " & inp金種.Tukizime.Text & " where id=1"
            Dim dr As Integer
            dr = cmJ.ExecuteNonQuery
        Catch ex As Exception
        End Try

        cnJ.Close()
        cnJ.Dispose()

    End Sub

    ''' <summary>
    ''' Creates next month's journal from the template when it doesn't exist yet, using the same
    ''' month rollover as 翌月繰越金額書込.
    ''' </summary>
    Sub ジャーナルファイル確認()
        Dim PCT As String
        Dim TukiX As Integer
        Dim Toshi As Integer
        If Date.Now.Month = 12 Then
            TukiX = 1
            Toshi = Date.Now.Year + 1
        Else
            TukiX = Date.Now.Month + 1
            Toshi = Date.Now.Year
        End If
        PCT = Toshi.ToString & "\" & TukiX.ToString
        If IO.File.Exists(JurnalDir & PCT & ".mdf") Then
        Else
            Call ジャーナル作成(Toshi, TukiX)
        End If

    End Sub
    '##################################################################################################################

    '##################################################################################################################
    Sub ジャーナル作成(Nen As Integer, Tuki As Integer)
        Dim Orgdir As String
        Dim Moto As String

        Try
            ' Folder creation errors, such as the folder already existing, are ignored.
            MkDir(JurnalDir)
        Catch ex As Exception
        End Try
        Orgdir = JurnalDir & Nen.ToString & "\"
        Try
            MkDir(Orgdir)
        Catch ex As Exception
        End Try

        Moto = Tuki.ToString
        Try
            ' If the database copy fails, the log copy and the permission grant are skipped.
            My.Computer.FileSystem.CopyFile(AppDir & "\org\Jurnal_org.mdf", Orgdir & Moto & ".mdf", True)
        Catch ex As Exception
            Message_Show(ex.Message)
            Exit Sub
        End Try

        Try
            My.Computer.FileSystem.CopyFile(AppDir & "\org\Jurnal_org_log.ldf", Orgdir & Moto & "_log.ldf", True)
        Catch ex As Exception
            Message_Show(ex.Message)
        End Try
        ' Permissions are granted on the year folder after the files are copied into it.
        Call SendCMD_AddEveryOne_AndFullControl(Orgdir)

    End Sub
    '##################################################################################################################

    Sub レジ締め収支作成(Tekiyou As String, Kingaku As Integer, Zougen As String)
        'Tekiyo10 = レジ収支へ
        If Tekiyou = Nothing Or Tekiyou = "" Then Exit Sub

        Dim cnJ As New SqlClient.SqlConnection
        Dim cmJ As New SqlClient.SqlCommand
        Dim zougenS As String
        ' "+" and "収入" map to 収入, as the payment totals count them. Every other value is stored
        ' as 支出.
        Select Case Trim(Zougen)
            Case "+", "収入"
                zougenS = "収入"
            Case Else
                zougenS = "支出"
        End Select

        ' The open is retried without limit, as elsewhere in this module, but without calling
        ' ChkErrMess.
        Do
            cnJ.ConnectionString = SQL_FN_Dir & "ReziSyuusi" & SQL_FN_Ext
            Try
                cnJ.Open() '接続を開く
                Exit Do
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkSql()
            End Try

        Loop
        cmJ.Connection = cnJ

        Dim IDXX As String
        Dim StrD As String


        IDXX = ""
        Try
            ' The new 番号 is the row count plus one. Because 日計計算 truncates Syuusi first, today's
            ' rows are numbered 1, 2, 3 in the order they are inserted.
            cmJ.CommandText = "SELECT count(*) FROM Syuusi"
            IDXX = cmJ.ExecuteScalar()
            IDXX = IDXX + 1
        Catch ex As Exception
            ' If the count fails, IDXX stays "" and the insert below still runs with that value.
            Message_Show(ex.Message)
            ChkErrMess(ex.Message)
        End Try

        StrD = ""

        Try
            StrD = "(@IDXX,"
            StrD = StrD & "@Tekiyou,"
            StrD = StrD & "@Kingaku,"
            StrD = StrD & "@Zougen)"
            cmJ.Parameters.AddWithValue("@IDXX", IDXX)
            cmJ.Parameters.AddWithValue("@Tekiyou", Tekiyou)
            ' The amount is passed as Str text, which has a leading space when the amount isn't
            ' negative.
            cmJ.Parameters.AddWithValue("@Kingaku", Str(Kingaku))
            cmJ.Parameters.AddWithValue("@Zougen", zougenS)

            cmJ.CommandText = "INSERT INTO　Syuusi (番号,摘要,金額,収支) VALUES " & StrD
            cmJ.ExecuteScalar()

        Catch ex As Exception
            Message_Show(ex.Message)
            ChkErrMess(ex.Message)
        End Try
        cnJ.Close()
        cnJ.Dispose()
    End Sub

    ''' <summary>
    ''' Empties Syuusi so that each 日計計算 run rebuilds today's register rows from the start. A failed
    ''' TRUNCATE is ignored.
    ''' </summary>
    Sub レジ収支テーブル初期化()

        Dim cnJ As New SqlClient.SqlConnection
        Dim cmJ As New SqlClient.SqlCommand
        cnJ.ConnectionString = SQL_FN_Dir & "ReziSyuusi" & SQL_FN_Ext
        Do

            Try
                cnJ.Open() '接続を開く
                Exit Do
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then

                End If
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                Call ChkSql()
            End Try
        Loop
        cmJ.Connection = cnJ

        cmJ.CommandText = "TRUNCATE TABLE Syuusi;"
        Try
            cmJ.ExecuteScalar()
        Catch ex As Exception

        End Try
        cnJ.Close()
        cnJ.Dispose()

    End Sub
    '##################################################################################################################

    Sub 設定読込()
        Dim OrgFN As String

        OrgFN = SetteiDir & "Settei.dat"

        Try
            ' CreateDirectory raises no error when the folder already exists.
            Dim di As IO.DirectoryInfo = IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception
        End Try

        Try


            ' The settings file is opened in Shift_JIS and closed at once, so the only visible
            ' effect is the error message when the file is missing or can't be opened.
            Dim cFile As New IO.StreamReader(OrgFN, System.Text.Encoding.GetEncoding("shift_jis"))
            Dim ctx As Integer
            ctx = 1
            cFile.Close()
        Catch ex As Exception
            Message_Show("設定呼出 ■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try

    End Sub
End Module
