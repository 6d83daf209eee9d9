' Keeps a history of colour treatments in rows 1 to 6 of the Dataカラー form, and fills the register
' and customer screens from SQL Server databases. ClrDataDel and IncClrData shift the history rows
' up or down. They then call the picture helpers, カラーデータ保存 and カラーデータ表示(1), so what is saved is
' exactly what the rows show after the shift. dataForm_Enabled_False and dataForm_Enabled_True
' turn the same set of menu items and forms off and on, as a pair. レジ表示, 前回来店 and DM前回来店表示 each
' open their own connection and bind a single @No parameter. Each then runs a series of
' single-value queries, changing only the command text between them.
Partial Module Module1

    ''' <summary>
    ''' Removes history row 1 by moving the other rows up. The save comes after the shift and the
    ''' clearing of row 6, so the stored data matches the screen. Row 1 is redisplayed last.
    ''' </summary>
    Public Sub ClrDataDel()
        Dim No As String



        ' Ascending order reads each row before it is overwritten, moving rows 2 to 6 up by one
        ' and dropping the old row 1.
        For c As Integer = 2 To 6

            ' DoEvents keeps the window responsive during the copy. It also lets other UI events
            ' run while the rows are only partly moved.
            Application.DoEvents()

            Dataカラー.C日付(c - 1).Text = Dataカラー.C日付(c).Text
            Dataカラー.C担当1(c - 1).Text = Dataカラー.C担当1(c).Text
            Dataカラー.スタイル(c - 1).Text = Dataカラー.スタイル(c).Text
            Dataカラー.C技術1(c - 1).Text = Dataカラー.C技術1(c).Text
            Dataカラー.C技術2(c - 1).Text = Dataカラー.C技術2(c).Text
            Dataカラー.C薬液1(c - 1).Text = Dataカラー.C薬液1(c).Text
            Dataカラー.C薬液2(c - 1).Text = Dataカラー.C薬液2(c).Text
            Dataカラー.C薬液3(c - 1).Text = Dataカラー.C薬液3(c).Text
            Dataカラー.C薬液4(c - 1).Text = Dataカラー.C薬液4(c).Text
            Dataカラー.C薬液5(c - 1).Text = Dataカラー.C薬液5(c).Text
            Dataカラー.C薬液6(c - 1).Text = Dataカラー.C薬液6(c).Text
            Dataカラー.C薬液7(c - 1).Text = Dataカラー.C薬液7(c).Text
            Dataカラー.C薬液8(c - 1).Text = Dataカラー.C薬液8(c).Text
            Dataカラー.C薬液量1(c - 1).Text = Dataカラー.C薬液量1(c).Text
            Dataカラー.C薬液量2(c - 1).Text = Dataカラー.C薬液量2(c).Text
            Dataカラー.C薬液量3(c - 1).Text = Dataカラー.C薬液量3(c).Text
            Dataカラー.C薬液量4(c - 1).Text = Dataカラー.C薬液量4(c).Text
            Dataカラー.C薬液量5(c - 1).Text = Dataカラー.C薬液量5(c).Text
            Dataカラー.C薬液量6(c - 1).Text = Dataカラー.C薬液量6(c).Text
            Dataカラー.C薬液量7(c - 1).Text = Dataカラー.C薬液量7(c).Text
            Dataカラー.C薬液量8(c - 1).Text = Dataカラー.C薬液量8(c).Text
            Dataカラー.タイム1(c - 1).Text = Dataカラー.タイム1(c).Text
            Dataカラー.タイム2(c - 1).Text = Dataカラー.タイム2(c).Text
            Dataカラー.S項目(c - 1).Text = Dataカラー.S項目(c).Text
            Dataカラー.G項目1(c - 1).Text = Dataカラー.G項目1(c).Text
            Dataカラー.G項目2(c - 1).Text = Dataカラー.G項目2(c).Text
            Dataカラー.S金額(c - 1).Text = Dataカラー.S金額(c).Text
            Dataカラー.金額1(c - 1).Text = Dataカラー.金額1(c).Text
            Dataカラー.金額2(c - 1).Text = Dataカラー.金額2(c).Text
            Dataカラー.メモ(c - 1).Text = Dataカラー.メモ(c).Text

        Next
        ' Row 6 is emptied because after the loop it still duplicates row 5. Without this, the
        ' last visit would appear twice.
        Dataカラー.C日付(6).Text = Nothing
        Dataカラー.C担当1(6).Text = Nothing
        Dataカラー.スタイル(6).Text = Nothing
        Dataカラー.C技術1(6).Text = Nothing
        Dataカラー.C技術2(6).Text = Nothing
        Dataカラー.C薬液1(6).Text = Nothing
        Dataカラー.C薬液2(6).Text = Nothing
        Dataカラー.C薬液3(6).Text = Nothing
        Dataカラー.C薬液4(6).Text = Nothing
        Dataカラー.C薬液5(6).Text = Nothing
        Dataカラー.C薬液6(6).Text = Nothing
        Dataカラー.C薬液7(6).Text = Nothing
        Dataカラー.C薬液8(6).Text = Nothing
        Dataカラー.C薬液量1(6).Text = Nothing
        Dataカラー.C薬液量2(6).Text = Nothing
        Dataカラー.C薬液量3(6).Text = Nothing
        Dataカラー.C薬液量4(6).Text = Nothing
        Dataカラー.C薬液量5(6).Text = Nothing
        Dataカラー.C薬液量6(6).Text = Nothing
        Dataカラー.C薬液量7(6).Text = Nothing
        Dataカラー.C薬液量8(6).Text = Nothing
        Dataカラー.タイム1(6).Text = Nothing
        Dataカラー.タイム2(6).Text = Nothing
        Dataカラー.メモ(6).Text = Nothing
        Dataカラー.金額1(6).Text = Nothing
        Dataカラー.金額2(6).Text = Nothing
        Dataカラー.S項目(6).Text = Nothing
        Dataカラー.G項目1(6).Text = Nothing
        Dataカラー.G項目2(6).Text = Nothing
        Dataカラー.S金額(6).Text = Nothing

        Call CreateClrJpgDir()

        No = ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-"

        Call DelClrPic1()


        Call DecClrPic()

        ' Saving must come after both the shift and the clearing, or the stored history would keep
        ' the removed row.
        Call カラーデータ保存()

        Call カラーデータ表示(1)

    End Sub

    ''' <summary>
    ''' Opens a new row 1 for today's visit by pushing every row down one place. The old row 6 is
    ''' lost.
    ''' </summary>
    Public Sub IncClrData()
        Dim No As String


        Call Application.DoEvents()

        ' Descending order copies row 5 into row 6 before row 5 is overwritten, and so on down to
        ' row 1 into row 2. Ascending order would spread row 1 into every row.
        For c As Integer = 6 To 2 Step -1

            Application.DoEvents()

            Dataカラー.C日付(c).Text = Dataカラー.C日付(c - 1).Text
            Dataカラー.C担当1(c).Text = Dataカラー.C担当1(c - 1).Text
            Dataカラー.スタイル(c).Text = Dataカラー.スタイル(c - 1).Text
            Dataカラー.C技術1(c).Text = Dataカラー.C技術1(c - 1).Text
            Dataカラー.C技術2(c).Text = Dataカラー.C技術2(c - 1).Text
            Dataカラー.C薬液1(c).Text = Dataカラー.C薬液1(c - 1).Text
            Dataカラー.C薬液2(c).Text = Dataカラー.C薬液2(c - 1).Text
            Dataカラー.C薬液3(c).Text = Dataカラー.C薬液3(c - 1).Text
            Dataカラー.C薬液4(c).Text = Dataカラー.C薬液4(c - 1).Text
            Dataカラー.C薬液5(c).Text = Dataカラー.C薬液5(c - 1).Text
            Dataカラー.C薬液6(c).Text = Dataカラー.C薬液6(c - 1).Text
            Dataカラー.C薬液7(c).Text = Dataカラー.C薬液7(c - 1).Text
            Dataカラー.C薬液8(c).Text = Dataカラー.C薬液8(c - 1).Text
            Dataカラー.C薬液量1(c).Text = Dataカラー.C薬液量1(c - 1).Text
            Dataカラー.C薬液量2(c).Text = Dataカラー.C薬液量2(c - 1).Text
            Dataカラー.C薬液量3(c).Text = Dataカラー.C薬液量3(c - 1).Text
            Dataカラー.C薬液量4(c).Text = Dataカラー.C薬液量4(c - 1).Text
            Dataカラー.C薬液量5(c).Text = Dataカラー.C薬液量5(c - 1).Text
            Dataカラー.C薬液量6(c).Text = Dataカラー.C薬液量6(c - 1).Text
            Dataカラー.C薬液量7(c).Text = Dataカラー.C薬液量7(c - 1).Text
            Dataカラー.C薬液量8(c).Text = Dataカラー.C薬液量8(c - 1).Text
            Dataカラー.タイム1(c).Text = Dataカラー.タイム1(c - 1).Text
            Dataカラー.タイム2(c).Text = Dataカラー.タイム2(c - 1).Text
            Dataカラー.S項目(c).Text = Dataカラー.S項目(c - 1).Text
            Dataカラー.G項目1(c).Text = Dataカラー.G項目1(c - 1).Text
            Dataカラー.G項目2(c).Text = Dataカラー.G項目2(c - 1).Text
            Dataカラー.S金額(c).Text = Dataカラー.S金額(c - 1).Text
            Dataカラー.金額1(c).Text = Dataカラー.金額1(c - 1).Text
            Dataカラー.金額2(c).Text = Dataカラー.金額2(c - 1).Text
            Dataカラー.メモ(c).Text = Dataカラー.メモ(c - 1).Text

        Next

        Call Application.DoEvents()

        ' Only the date of row 1 is reset. Its other fields keep the values just copied into row
        ' 2, so the new entry starts as a copy of the previous treatment.
        Dataカラー.C日付(1).Text = DateTime.Today

        ' Clears the style picture so the new row does not show the previous visit's image.
        Inpスタイル.PB.Image = Nothing

        Call CreateClrJpgDir()

        No = ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-"

        ' The shifted rows are saved before row 1 is redisplayed, so the display reads the new
        ' state.
        Call カラーデータ保存()

        Call Application.DoEvents()

        Call カラーデータ表示(1)

        Call Application.DoEvents()

    End Sub

    Public Sub dataForm_Show()
        Call Data顧客.Show()
        Call Dataメモ.Show()
        Call Data商品.Show()
        Call DataJpg.Show()
        Call Dataカット.Show()
        Call Dataパーマ.Show()
        Call Dataカラー.Show()
        Call DataDM.Show()
        Call Data家族.Show()
        Call Data履歴.Show()
    End Sub

    ''' <summary>
    ''' Disables the register menu items and every data form as one set. dataForm_Enabled_True
    ''' re-enables the same list, so any item added here must be added there too.
    ''' </summary>
    Public Sub dataForm_Enabled_False()
        カルテ.MS.Enabled = False
        カルテ.新規修正.Enabled = False
        カルテ.レジ.Enabled = False
        カルテ.レジ締め.Enabled = False
        カルテ.売上集計表示.Enabled = False
        カルテ.月別収支表示.Enabled = False
        カルテ.支払領収.Enabled = False
        Data顧客.Enabled = False
        Dataタイマー.Enabled = False
        Dataメモ.Enabled = False
        Data商品.Enabled = False
        DataJpg.Enabled = False
        Dataカット.Enabled = False
        Dataパーマ.Enabled = False
        Dataカラー.Enabled = False
        DataDM.Enabled = False
        Data家族.Enabled = False
        Data履歴.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enables exactly the items that dataForm_Enabled_False switches off.
    ''' </summary>
    Public Sub dataForm_Enabled_True()
        カルテ.MS.Enabled = True
        カルテ.新規修正.Enabled = True
        カルテ.レジ.Enabled = True
        カルテ.レジ締め.Enabled = True
        カルテ.売上集計表示.Enabled = True
        カルテ.月別収支表示.Enabled = True
        カルテ.支払領収.Enabled = True
        Data顧客.Enabled = True
        Dataタイマー.Enabled = True
        Dataメモ.Enabled = True
        Data商品.Enabled = True
        DataJpg.Enabled = True
        Dataカット.Enabled = True
        Dataパーマ.Enabled = True
        Dataカラー.Enabled = True
        DataDM.Enabled = True
        Data家族.Enabled = True
        Data履歴.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads one register record, selected by DBnum, from table "Tbl" &amp; TblNum of database
    ''' DBname into inpレジ. It also marks whether the customer's latest Tbl1 date is today, then
    ''' recomputes the totals.
    ''' </summary>
    Public Sub レジ表示(DBname As String, DBnum As String, TblNum As String)
        Dim MyConnection As System.Data.SqlClient.SqlConnection
        Dim Mysql_command As SqlClient.SqlCommand


        Call inpレジ.SetRezi_Backcolor()

        inpレジ.TblNum.Text = TblNum

        MyConnection = New System.Data.SqlClient.SqlConnection
        Mysql_command = New SqlClient.SqlCommand

        ' Retries without limit until Open succeeds. Each failure shows the message and calls
        ' ChkErrMess and ChkSql before trying again, so this method does not return while the
        ' server is unreachable.
        Do
            Try
                MyConnection.Close()
                MyConnection.Dispose()
            Catch ex As System.Exception
            End Try

            MyConnection.ConnectionString = SQL_FN_Dir & DBname & SQL_FN_Ext

            Try
                MyConnection.Open()
            Catch ex As System.Exception
                Call Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)

                Call ChkSql()

                Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop

        Server_Retry = 1

        Mysql_command.Connection = MyConnection
        ' The parameter is added once and reused by every query below; only CommandText changes.
        ' The table and column names are joined into the text, and only the number goes through
        ' the parameter.
        Mysql_command.Parameters.AddWithValue("@No", DBnum)

        Mysql_command.CommandText = "SELECT 日付 FROM Tbl" & TblNum & " where 番号=@No"

        Dim Hd As Date
        Dim H As String
        Dim HorderS As String
        Try
            Try
                ' If the read throws, or returns a value CDate rejects such as DBNull for a NULL
                ' date, Hd becomes today. Assigning the short-date string back to a Date sets its
                ' time to midnight.
                Hd = CDate(Mysql_command.ExecuteScalar())
            Catch ex As Exception

                Hd = Date.Now.ToShortDateString()
            End Try
            H = Hd.ToShortDateString


            ' Table "0" always shows the current date and ignores the stored one. The module-level
            ' copies are kept in step with the control in both branches.
            If TblNum = "0" Then
                inpレジ.Hiduke.Value = Date.Now
                inpレジ.Hiduke.Text = Date.Now.ToShortDateString
                inpレジ_Hiduke_Value = Date.Now
                inpレジ_Hiduke_Text = Date.Now.Date.ToShortDateString
            Else
                inpレジ.Hiduke.Value = Hd
                inpレジ.Hiduke.Text = H
                inpレジ_Hiduke_Value = Hd
                inpレジ_Hiduke_Text = H
            End If

            HorderS = inpレジ.Hiduke.Text

        Catch ex As NullReferenceException

            ' Only a NullReferenceException from the steps above lands here, and it blanks the
            ' shown date.
            inpレジ.Hiduke.Text = ""

        End Try


        ' Whatever TblNum is, the same-day check always reads Tbl1.
        Mysql_command.CommandText = "SELECT 日付 FROM Tbl1 where 番号=@No"

        Dim Zenkai As String
        Try
            Zenkai = Mysql_command.ExecuteScalar().ToString
            ' The first ten characters of the stored value's text are compared with today's short
            ' date. They match only when both use a ten-character form such as yyyy/MM/dd. A value
            ' like "yyyy/MM/dd H:mm:ss" is cut down to its date part.
            Zenkai = Zenkai.Substring(0, 10)

            If Date.Today.Date.ToShortDateString = Zenkai Then
                inpレジ.印字.ForeColor = Color.IndianRed
                Data顧客.Panel1.BackColor = Color.FloralWhite
            Else
                inpレジ.印字.BackgroundImage = My.Resources.ggray_revev
                inpレジ.印字.ForeColor = Color.Black
                Data顧客.Panel1.BackColor = Color.Ivory
            End If

        Catch ex As Exception

            ' With no row, ExecuteScalar returns Nothing and ToString throws. That case gets the
            ' same image and panel colour as "not today", but ForeColor is left as it was.
            inpレジ.印字.BackgroundImage = My.Resources.ggray_revev
            Data顧客.Panel1.BackColor = Color.Ivory
        End Try


        ' The Account database skips the visit count and visit-status reads; the controls keep
        ' their earlier text.
        If DBname = "Account" Then

        Else
            Mysql_command.CommandText = "SELECT 来店回数 FROM Tbl" & TblNum & " where 番号=@No"

            Try
                inpレジ.Text_Raiten.Text = Mysql_command.ExecuteScalar().ToString

            Catch ex As Exception

                inpレジ.Text_Raiten.Text = ""
            End Try

            Mysql_command.CommandText = "SELECT 来店未来店 FROM Tbl" & TblNum & " where 番号=@No"

            Dim RaitenMisai As String
            Try

                RaitenMisai = Mysql_command.ExecuteScalar().ToString
                inpレジ.RaitenMiraiten.Text = Mysql_command.ExecuteScalar().ToString

            Catch ex As Exception

                inpレジ.RaitenMiraiten.Text = ""
            End Try

        End If


        ' A failed read blanks the main staff field, so a value from the previous customer cannot
        ' remain.
        Mysql_command.CommandText = "SELECT syutantou FROM Tbl" & TblNum & " where 番号=@No"

        Try

            inpレジ.inp主担当者.Text = Mysql_command.ExecuteScalar().ToString

        Catch ex As Exception

            inpレジ.inp主担当者.Text = ""
        End Try


        ' Reads amount, staff and assistant for each item from 1 to KaikeiKoumokuMax. Str(3) gives
        ' " 3", so Trim is needed to build "kingaku3" and not "kingaku 3". Each read fails on its
        ' own, and a failure leaves that control's previous text.
        Dim j As Integer = KaikeiKoumokuMax
        Dim a As Integer
        For a = 1 To j
            Mysql_command.CommandText = "SELECT kingaku" & Trim(Str(a)) & " FROM Tbl" & TblNum & " where 番号=@No"

            Try
                Dim W As String
                W = Convert.ToString(Mysql_command.ExecuteScalar())


                ' A NULL amount, or no row for this number, converts to "" and is shown as "0", so
                ' no earlier customer's amount stays; a failed read leaves the previous text.
                If W = "" Then
                    inpレジ.金額(a).Text = "0"
                Else
                    inpレジ.金額(a).Text = Mysql_command.ExecuteScalar().ToString
                End If

            Catch ex As Exception

            End Try


            Mysql_command.CommandText = "SELECT tantou" & Trim(Str(a)) & " FROM Tbl" & TblNum & " where 番号=@No"


            Try
                ' Convert.ToString turns a NULL value or a missing row into "", so the name is
                ' cleared rather than kept.
                inpレジ.担当者(a).Text = Convert.ToString(Mysql_command.ExecuteScalar())

            Catch ex As Exception

            End Try

            Mysql_command.CommandText = "SELECT Assist" & Trim(Str(a)) & " FROM Tbl" & TblNum & " where 番号=@No"

            Try
                inpレジ.アシスタント(a).Text = Convert.ToString(Mysql_command.ExecuteScalar())

            Catch ex As Exception

            End Try

        Next
        MyConnection.Close()


        Application.DoEvents()
        ' Resets the highlight of every item row. Errors are swallowed, so an index without a
        ' matching control does not stop the loop.
        For i As Integer = 1 To KaikeiKoumokuMax
            Try
                inpレジ.項目(i).BackColor = Color.Transparent
                inpレジ.種別(i).BackColor = Color.Transparent
            Catch ex As Exception
            End Try
        Next

        合計計算()

        ' Cleared and focused after the totals are recomputed, so the next entry is the change
        ' amount.
        inpレジ.inp釣り銭.Text = ""
        inpレジ.inp釣り銭.Focus()


    End Sub

    ''' <summary>
    ''' Reads the customer's latest date from Account Tbl1. From it, the method fills DateZenkai and
    ''' a follow-up date in DM予定. It also tints the customer fields when that date is today.
    ''' </summary>
    Public Sub 前回来店(DBnum As String)
        Dim MyConnection As System.Data.SqlClient.SqlConnection
        Dim Mysql_command As SqlClient.SqlCommand

        MyConnection = New System.Data.SqlClient.SqlConnection
        Mysql_command = New SqlClient.SqlCommand

        Try
            MyConnection.Close()
            MyConnection.Dispose()
        Catch ex As System.Exception
        End Try

        MyConnection.ConnectionString = SQL_FN_Dir & "Account" & SQL_FN_Ext


        ' Makes a single attempt, unlike レジ表示. On failure it shows the message and the connection
        ' string, clears TopMost on Start and DataMess, blanks DateZenkai and returns.
        Try
            MyConnection.Open()
        Catch ex As System.Exception

            If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
            End If
            Call Message_Show(ex.Message)
            Start.Mess.Text = MyConnection.ConnectionString
            Start.TopMost = False
            DataMess.TopMost = False

            Call ChkErrMess(ex.Message)

            Call ChkSql()

            Application.DoEvents()

            Data顧客.DateZenkai.Text = ""
            Exit Sub
        End Try

        Server_Retry = 1

        Mysql_command.Connection = MyConnection

        Mysql_command.CommandText = "SELECT 日付 FROM Tbl1 where 番号=@No"
        Mysql_command.Parameters.AddWithValue("@No", DBnum)

        Dim 前回 As Date
        Data顧客.DM予定.Text = ""

        Dim Zenkai As String
        Try
            前回 = Date.Parse(CStr(Mysql_command.ExecuteScalar()))
            ' The follow-up date is 60 days after the stored date. A visit 10 days ago gives a
            ' date 50 days from now. ToString includes the time part.
            Dim DM予定日 = 前回.AddDays(60)
            Data顧客.DM予定.Text = DM予定日.ToString
        Catch ex As Exception
            ' A missing row or a value that cannot be parsed leaves DM予定 empty.
            Data顧客.DM予定.Text = ""
        End Try

        Zenkai = ""

        Try
            ' Runs the same query again to get its raw text. If it fails, Zenkai stays "", which
            ' the next test treats as no visit.
            Zenkai = Mysql_command.ExecuteScalar().ToString
        Catch ex As Exception
            DataMess.TopMost = False
        End Try


        ' Len returns an Integer, and any non-zero length counts as True.
        If Len(Zenkai) Then
            Try
                Data顧客.DateZenkai.Text = Zenkai.Substring(0, 10)
            Catch ex As NullReferenceException
                Data顧客.DateZenkai.Text = ""
            End Try


            If Len(Mysql_command.ExecuteScalar().ToString()) Then
                ' DateDiff counts whole days between today's midnight and the stored value. Zero
                ' means the last visit is today, which gives the FloralWhite tint; any other value
                ' restores White. The week arguments have no effect on the "d" interval.
                If DateDiff("d", Date.Now.Date, Mysql_command.ExecuteScalar(), Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) = 0 Then

                    Data顧客.No.BackColor = Color.FloralWhite
                    Data顧客.Zip.BackColor = Color.FloralWhite
                    Data顧客.名前.BackColor = Color.FloralWhite
                    Data顧客.なまえ.BackColor = Color.FloralWhite
                    Data顧客.市町村.BackColor = Color.FloralWhite
                    Data顧客.番地.BackColor = Color.FloralWhite
                    Data顧客.電話番号.BackColor = Color.FloralWhite
                    Data顧客.メール.BackColor = Color.FloralWhite

                Else
                    Data顧客.No.BackColor = Color.White
                    Data顧客.Zip.BackColor = Color.White
                    Data顧客.名前.BackColor = Color.White
                    Data顧客.なまえ.BackColor = Color.White
                    Data顧客.市町村.BackColor = Color.White
                    Data顧客.番地.BackColor = Color.White
                    Data顧客.電話番号.BackColor = Color.White
                    Data顧客.メール.BackColor = Color.White

                End If
            End If
        Else
            Data顧客.DateZenkai.Text = ""
        End If
        MyConnection.Close()
    End Sub


    ''' <summary>
    ''' Fills column 13 of each DM.DGV row with the latest Tbl1 date for the customer number in
    ''' column 0, one query per row.
    ''' </summary>
    Public Sub DM前回来店表示()
        Dim MyConnection As System.Data.SqlClient.SqlConnection
        Dim Mysql_command As SqlClient.SqlCommand

        MyConnection = New System.Data.SqlClient.SqlConnection
        Mysql_command = New SqlClient.SqlCommand


        Try
            MyConnection.Close()
            MyConnection.Dispose()
        Catch ex As System.Exception
        End Try

        MyConnection.ConnectionString = SQL_FN_Dir & "Account" & SQL_FN_Ext


        ' Unlike 前回来店, this does not return on failure. The loop still runs, each query on the
        ' unopened connection throws and is caught, and every row gets DBNull.
        Try
            MyConnection.Open()
        Catch ex As System.Exception

            If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
            End If
            Call Message_Show(ex.Message)
            Start.Mess.Text = MyConnection.ConnectionString
            Start.TopMost = False
            DataMess.TopMost = False

            Call ChkErrMess(ex.Message)

            Call ChkSql()

            Application.DoEvents()

        End Try

        Server_Retry = 1

        Mysql_command.Connection = MyConnection
        ' Placeholder value only; the real number is set for each row before the query runs.
        Mysql_command.Parameters.AddWithValue("@No", "")

        For i As Integer = 0 To DM.DGV.RowCount - 1
            ' Str adds a leading space before positive numbers, which Trim removes before binding.
            Dim Num = Str(DM.DGV(0, i).Value)

            Mysql_command.CommandText = "SELECT 日付 FROM Tbl1 where 番号=@No"
            Mysql_command.Parameters("@No").Value = Trim(Num)

            Dim Zenkai As String
            Zenkai = ""
            Try
                Zenkai = Mysql_command.ExecuteScalar().ToString
            Catch ex As Exception
                DataMess.TopMost = False
            End Try

            If Len(Zenkai) Then
                Try
                    ' Keeps the first ten characters, as the same-day check in レジ表示 does.
                    DM.DGV(13, i).Value = Zenkai.Substring(0, 10)
                Catch ex As NullReferenceException
                    DM.DGV(13, i).Value = DBNull.Value
                End Try
            Else
                ' Column 13 is a DateTime column, which takes no empty text.
                DM.DGV(13, i).Value = DBNull.Value

            End If
        Next

        MyConnection.Close()
        MyConnection.Dispose()
    End Sub


End Module
