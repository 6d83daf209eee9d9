' Saves six rows of colour treatment history to the database, and manages the cut and perm history
' rows held in form controls along with the folders their pictures go into. Colour rows are
' written one table per row, T_COL1 to T_COL6, keyed by the customer number read from Data顧客.No.
' The cut and perm routines shift their on-screen rows up or down in place, then call the picture,
' save and display routines in a fixed order. Picture folders are PicDir plus a kind folder plus
' the customer number divided by 100, so each folder groups a block of 100 customers. The
' resulting paths stay in the shared module fields CutJpgDir, PrmJpgDir, ClrJpgDir and JpgDir for
' later calls.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Security.Permissions
Imports System.Security
Imports System.IO
Imports System.Management
Imports System.Data.OleDb
Imports microsoft.win32
Imports System.runtime.InteropServices

Partial Module Module1

    ''' <summary>
    ''' Writes colour rows 1 to 6 from the Dataカラー controls to T_COL1 to T_COL6 for the customer in
    ''' Data顧客.No. A table with no row for that customer first gets an insert of the number alone,
    ''' then an UPDATE of every column. Exceptions inside the loop are not caught here: the Finally
    ''' block closes the connection and the exception reaches the caller, and tables already updated
    ''' in this call keep their new values.
    ''' </summary>
    Sub カラーデータ保存()
        Dim sscn As New SqlConnection
        Dim sscm As New SqlCommand
        ' The connection string wraps "COL" in the shared prefix and suffix, so colour data has
        ' its own database.
        sscn.ConnectionString = SQL_FN_Dir & "COL" & SQL_FN_Ext

retry1:
        ' Opening is retried with no limit. Each failure shows the message, passes it to
        ' ChkErrMess, calls ChkSql and pumps UI messages before jumping back to retry1, so
        ' execution only continues past here once the open succeeds.
        Try
            sscn.Open()                         'DBをオープン
        Catch ex As Exception
            Message_Show(ex.Message)
            ChkErrMess(ex.Message)
            ChkSql()
            My.Application.DoEvents()
            GoTo retry1
        End Try
        ' Server_Retry is set to 1 only after a successful open.
        Server_Retry = 1
        sscm.Connection = sscn
        Try

            Dim DataSet1 As String = ""
            Dim strNum As String = ""
            Dim wNum As Integer = 0

            For i As Integer = 1 To 6

                ' The one command object is reused for all six tables, so the parameters are
                ' cleared at the top of each pass; otherwise the names added on the previous pass
                ' would be added a second time.
                sscm.Parameters.Clear()
                ' The customer number goes through Val, Str and Trim, so "0123" becomes 123 and
                ' non-numeric text becomes 0. Trim drops the leading space that Str puts before
                ' positive numbers, and the table suffix is built from i in the same way.
                sscm.CommandText = "SELECT COUNT(*) FROM T_COL" & Trim(Str(i)) & " where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""
                ' ExecuteScalar returns the count as an Object, which is converted implicitly to
                ' Integer.
                Dim nDatas As Integer = sscm.ExecuteScalar()
                If nDatas = 0 Then
                    ' A missing row is created with only 番号 so that the UPDATE below has a row to
                    ' change. A failure of this insert is ignored.
                    sscm.CommandText = "INSERT INTO T_COL" & Trim(Str(i)) & " (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
                    Try
                        sscm.ExecuteScalar()
                    Catch ex As Exception
                    End Try
                End If


                ' The SET clause is built up in DataSet1 alongside the parameters. Text fields are
                ' bound as parameters with outer spaces trimmed, and they are added only after the
                ' COUNT and INSERT have run, so those two statements use none of them.
                DataSet1 = "日付=@日付,"
                sscm.Parameters.AddWithValue("@日付", Trim(Dataカラー.C日付(i).Text))
                DataSet1 = DataSet1 & " 担当1=@担当1,"
                sscm.Parameters.AddWithValue("@担当1", Trim(Dataカラー.C担当1(i).Text))
                DataSet1 = DataSet1 & " スタイル=@スタイル,"
                sscm.Parameters.AddWithValue("@スタイル", Trim(Dataカラー.スタイル(i).Text))

                DataSet1 = DataSet1 & " 技術1=@技術1,"
                sscm.Parameters.AddWithValue("@技術1", Trim(Dataカラー.C技術1(i).Text))
                DataSet1 = DataSet1 & " 技術2=@技術2,"
                sscm.Parameters.AddWithValue("@技術2", Trim(Dataカラー.C技術2(i).Text))

                DataSet1 = DataSet1 & " 薬液1=@薬液1,"
                sscm.Parameters.AddWithValue("@薬液1", Trim(Dataカラー.C薬液1(i).Text))
                DataSet1 = DataSet1 & " 薬液2=@薬液2,"
                sscm.Parameters.AddWithValue("@薬液2", Trim(Dataカラー.C薬液2(i).Text))
                DataSet1 = DataSet1 & " 薬液3=@薬液3,"
                sscm.Parameters.AddWithValue("@薬液3", Trim(Dataカラー.C薬液3(i).Text))
                DataSet1 = DataSet1 & " 薬液4=@薬液4,"
                sscm.Parameters.AddWithValue("@薬液4", Trim(Dataカラー.C薬液4(i).Text))
                DataSet1 = DataSet1 & " 薬液5=@薬液5,"
                sscm.Parameters.AddWithValue("@薬液5", Trim(Dataカラー.C薬液5(i).Text))
                DataSet1 = DataSet1 & " 薬液6=@薬液6,"
                sscm.Parameters.AddWithValue("@薬液6", Trim(Dataカラー.C薬液6(i).Text))
                DataSet1 = DataSet1 & " 薬液7=@薬液7,"
                sscm.Parameters.AddWithValue("@薬液7", Trim(Dataカラー.C薬液7(i).Text))
                DataSet1 = DataSet1 & " 薬液8=@薬液8,"
                sscm.Parameters.AddWithValue("@薬液8", Trim(Dataカラー.C薬液8(i).Text))

                ' Each quantity is parsed as a Double, and text that does not parse, including an
                ' empty box, is stored as 0. A parsed value is rounded to an Integer with CInt,
                ' which rounds halves to even: "2.5" gives 2 and "3.5" gives 4. Text beyond the
                ' Integer range raises an overflow when the parsed value is copied back into wNum.
                ' The result goes into the SQL text as a quoted literal, not a parameter.
                strNum = Dataカラー.C薬液量1(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = CInt(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " 薬液量1='" & wNum.ToString & "',"
                strNum = Dataカラー.C薬液量2(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = CInt(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " 薬液量2='" & wNum.ToString & "',"
                strNum = Dataカラー.C薬液量3(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = CInt(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " 薬液量3='" & wNum.ToString & "',"
                strNum = Dataカラー.C薬液量4(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = CInt(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " 薬液量4='" & wNum.ToString & "',"
                strNum = Dataカラー.C薬液量5(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = CInt(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " 薬液量5='" & wNum.ToString & "',"
                strNum = Dataカラー.C薬液量6(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = CInt(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " 薬液量6='" & wNum.ToString & "',"
                strNum = Dataカラー.C薬液量7(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = CInt(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " 薬液量7='" & wNum.ToString & "',"
                strNum = Dataカラー.C薬液量8(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = CInt(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " 薬液量8='" & wNum.ToString & "',"

                DataSet1 = DataSet1 & " タイム1=@タイム1,"
                sscm.Parameters.AddWithValue("@タイム1", Trim(Dataカラー.タイム1(i).Text))
                DataSet1 = DataSet1 & " タイム2=@タイム2,"
                sscm.Parameters.AddWithValue("@タイム2", Trim(Dataカラー.タイム2(i).Text))

                DataSet1 = DataSet1 & " S項目=@S項目,"
                sscm.Parameters.AddWithValue("@S項目", Trim(Dataカラー.S項目(i).Text))
                DataSet1 = DataSet1 & " G項目1=@G項目1,"
                sscm.Parameters.AddWithValue("@G項目1", Trim(Dataカラー.G項目1(i).Text))
                DataSet1 = DataSet1 & " G項目2=@G項目2,"
                sscm.Parameters.AddWithValue("@G項目2", Trim(Dataカラー.G項目2(i).Text))

                ' The three amounts are converted in the same way but with Convert.ToInt32, which
                ' also rounds halves to even. They are written as N'' Unicode literals.
                strNum = Dataカラー.S金額(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = Convert.ToInt32(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " S金額=N'" & wNum.ToString & "',"
                strNum = Dataカラー.金額1(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = Convert.ToInt32(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " G金額1=N'" & wNum.ToString & "',"
                strNum = Dataカラー.金額2(i).Text
                If Double.TryParse(strNum, wNum) Then
                    strNum = Double.Parse(strNum)
                    wNum = Convert.ToInt32(strNum)
                Else
                    wNum = 0
                End If
                DataSet1 = DataSet1 & " G金額2=N'" & wNum.ToString & "',"

                ' メモ is the last column and has no trailing comma, so the SET list ends without a
                ' dangling separator.
                DataSet1 = DataSet1 & " メモ=@メモ"
                sscm.Parameters.AddWithValue("@メモ", Trim(Dataカラー.メモ(i).Text))

                ' The UPDATE uses the same table number i and the same customer key as the COUNT,
                ' so control row i always goes to table i.
                sscm.CommandText = "UPDATE T_col" & Trim(Str(i)) & " set " & DataSet1 & " where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""

                ' ExecuteScalar is also used for the UPDATE, and its return value is ignored.
                sscm.ExecuteScalar()
                DataSet1 = ""
            Next

        Finally
            ' Close and Dispose run whether the loop finishes or throws.
            sscn.Close()
            sscn.Dispose()
        End Try

    End Sub


    ''' <summary>
    ''' Builds CutJpgDir as PicDir &amp; "Cut/" plus a subfolder for the customer's block of 100,
    ''' creating each level in turn. Customer 1234 gives "Cut/12/", and customers 0 to 99 share
    ''' "Cut/0/". Failures are swallowed, and the field keeps the new path even if its folder was
    ''' not created.
    ''' </summary>
    Public Sub CreateCutJpgDir()
        'カット写真保存先フォルダの作成
        Try

            CutJpgDir = PicDir & "Cut/"
            Dim abc As DirectoryInfo
            Try
                abc = Directory.CreateDirectory(CutJpgDir)
            Catch ex As Exception
                ' Exit Try leaves only this inner block, so the next folder level is still
                ' attempted.
                Exit Try
            End Try

            CutJpgDir = CutJpgDir & Trim(Str(Val(Data顧客.No.Text) \ 100)) & "/"

            Try
                abc = Directory.CreateDirectory(CutJpgDir)
            Catch ex As Exception
                Exit Try
            End Try

            ' Creates JpgDir with whatever value it currently holds, because this routine does not
            ' set it. An error here, such as an unset path, is swallowed by the outer handler.
            abc = Directory.CreateDirectory(JpgDir)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same layout under "Prm/" but creates only the final folder.
    ''' Directory.CreateDirectory also makes any missing parent such as "Prm/", and does nothing if
    ''' the folder already exists.
    ''' </summary>
    Public Sub CreatePrmJpgDir()
        'パーマ写真保存先フォルダの作成
        Try

            PrmJpgDir = PicDir & "Prm/"
            PrmJpgDir = PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) \ 100)) & "/"

            Dim abc As DirectoryInfo

            abc = Directory.CreateDirectory(PrmJpgDir)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Colour pictures follow the same rule: customer 250 gives PicDir &amp; "Clr/2/".
    ''' </summary>
    Public Sub CreateClrJpgDir()
        'カラー写真保存先フォルダの作成
        Try
            ClrJpgDir = PicDir & "Clr/"
            ClrJpgDir = ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) \ 100)) & "/"

            Dim abc As DirectoryInfo

            abc = Directory.CreateDirectory(ClrJpgDir)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Sets JpgDir, the path that CreateCutJpgDir also creates.
    ''' </summary>
    Public Sub CreateJpgDir()
        'Jpg写真保存先フォルダの作成
        Try
            JpgDir = PicDir & "Jpg/"
            JpgDir = JpgDir & Trim(Str(Val(Data顧客.No.Text) \ 100)) & "/"

            Dim abc As DirectoryInfo = Directory.CreateDirectory(JpgDir)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Adds a new cut row at the top. Rows 1 to 4 move down to 2 to 5, the old row 5 is lost, and
    ''' row 1 keeps its previous values except the date, which becomes today. The folder, picture,
    ''' save and display routines then run in that order.
    ''' </summary>
    Public Sub CutDataSame()
        Dim Npr As String
        Dim i As Integer

        My.Application.DoEvents()
        ' The loop runs downward so each row is copied before it is overwritten; running upward
        ' would spread row 1 into every row.
        For i = 5 To 2 Step -1
            ' DoEvents lets other UI events run between copies, so any handler that reads these
            ' controls in that window sees a partly shifted table.
            My.Application.DoEvents()
            Dataカット.c_date(i).Text = Dataカット.c_date(i - 1).Text
            Dataカット.主担当(i).Text = Dataカット.主担当(i - 1).Text
            Dataカット.style(i).Text = Dataカット.style(i - 1).Text
            Dataカット.項目(i).Text = Dataカット.項目(i - 1).Text
            Dataカット.kingaku(i).Text = Dataカット.kingaku(i - 1).Text
            Dataカット.memo(i).Text = Dataカット.memo(i - 1).Text
        Next
        My.Application.DoEvents()
        ' Date.Today is assigned to Text and so converted with the current culture's date format.
        Dataカット.c_date(1).Text = Date.Today
        My.Application.DoEvents()
        '出力画像の保存場所をフォルダー別けする
        CreateCutJpgDir()
        ' CreateCutJpgDir has just refreshed CutJpgDir for the current customer before IncCutPic
        ' runs. Npr adds the customer number modulo 100 and a dash, e.g. customer 1234 gives
        ' CutJpgDir & "34-".
        Npr = CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-"
        IncCutPic()

        カットデータ保存()
        My.Application.DoEvents()
        カットデータ表示()
        My.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Removes row 1 of the cut history. Rows 2 to 5 move up and row 5 is blanked.
    ''' </summary>
    Public Sub CutDataDel()

        Dim i As Integer


        ' The loop runs upward, mirroring CutDataSame, so each row takes the values of the row
        ' below it before that row is itself replaced.
        For i = 2 To 5
            My.Application.DoEvents()
            Dataカット.c_date(i - 1).Text = Dataカット.c_date(i).Text
            Dataカット.主担当(i - 1).Text = Dataカット.主担当(i).Text
            Dataカット.style(i - 1).Text = Dataカット.style(i).Text
            Dataカット.項目(i - 1).Text = Dataカット.項目(i).Text
            Dataカット.kingaku(i - 1).Text = Dataカット.kingaku(i).Text
            Dataカット.memo(i - 1).Text = Dataカット.memo(i).Text
        Next
        Dataカット.c_date(5).Text = vbNullString
        Dataカット.主担当(5).Text = vbNullString
        Dataカット.style(5).Text = vbNullString
        Dataカット.項目(5).Text = vbNullString
        Dataカット.kingaku(5).Text = vbNullString
        Dataカット.memo(5).Text = vbNullString

        ' DelCutPic1 and DecCutPic run after the rows have moved and before the save and
        ' redisplay.
        DelCutPic1()
        DecCutPic()
        カットデータ保存()
        カットデータ表示()

    End Sub
    ''' <summary>
    ''' Removes row 1 of the perm history, like CutDataDel but over six rows.
    ''' </summary>
    Public Sub PrmDataDel()

        Dim i As Integer
        Dim NPR As String



        ' Every perm field moves up one row here. The field set must match IncPrmData and the
        ' blanking below, or a column would stay behind when rows move.
        For i = 2 To 6
            My.Application.DoEvents()
            Dataパーマ.P日付(i - 1).Text = Dataパーマ.P日付(i).Text
            Dataパーマ.主担当(i - 1).Text = Dataパーマ.主担当(i).Text
            Dataパーマ.スタイル(i - 1).Text = Dataパーマ.スタイル(i).Text

            Dataパーマ.S項目(i - 1).Text = Dataパーマ.S項目(i).Text
            Dataパーマ.S金額(i - 1).Text = Dataパーマ.S金額(i).Text
            Dataパーマ.技術(i - 1).Text = Dataパーマ.技術(i).Text
            Dataパーマ.G項目(i - 1).Text = Dataパーマ.G項目(i).Text
            Dataパーマ.G金額(i - 1).Text = Dataパーマ.G金額(i).Text

            Dataパーマ.薬液1(i - 1).Text = Dataパーマ.薬液1(i).Text
            Dataパーマ.薬液2(i - 1).Text = Dataパーマ.薬液2(i).Text
            Dataパーマ.薬液3(i - 1).Text = Dataパーマ.薬液3(i).Text
            Dataパーマ.薬液4(i - 1).Text = Dataパーマ.薬液4(i).Text
            Dataパーマ.薬液5(i - 1).Text = Dataパーマ.薬液5(i).Text
            Dataパーマ.薬液6(i - 1).Text = Dataパーマ.薬液6(i).Text
            Dataパーマ.薬液7(i - 1).Text = Dataパーマ.薬液7(i).Text
            Dataパーマ.薬液8(i - 1).Text = Dataパーマ.薬液8(i).Text

            Dataパーマ.薬液量1(i - 1).Text = Dataパーマ.薬液量1(i).Text
            Dataパーマ.薬液量2(i - 1).Text = Dataパーマ.薬液量2(i).Text
            Dataパーマ.薬液量3(i - 1).Text = Dataパーマ.薬液量3(i).Text
            Dataパーマ.薬液量4(i - 1).Text = Dataパーマ.薬液量4(i).Text
            Dataパーマ.薬液量5(i - 1).Text = Dataパーマ.薬液量5(i).Text
            Dataパーマ.薬液量6(i - 1).Text = Dataパーマ.薬液量6(i).Text
            Dataパーマ.薬液量7(i - 1).Text = Dataパーマ.薬液量7(i).Text
            Dataパーマ.薬液量8(i - 1).Text = Dataパーマ.薬液量8(i).Text

            Dataパーマ.パート1(i - 1).Text = Dataパーマ.パート1(i).Text
            Dataパーマ.パート2(i - 1).Text = Dataパーマ.パート2(i).Text
            Dataパーマ.パート3(i - 1).Text = Dataパーマ.パート3(i).Text
            Dataパーマ.パート4(i - 1).Text = Dataパーマ.パート4(i).Text
            Dataパーマ.パート5(i - 1).Text = Dataパーマ.パート5(i).Text
            Dataパーマ.パート6(i - 1).Text = Dataパーマ.パート6(i).Text

            Dataパーマ.施術1(i - 1).Text = Dataパーマ.施術1(i).Text
            Dataパーマ.施術2(i - 1).Text = Dataパーマ.施術2(i).Text
            Dataパーマ.施術3(i - 1).Text = Dataパーマ.施術3(i).Text
            Dataパーマ.施術4(i - 1).Text = Dataパーマ.施術4(i).Text
            Dataパーマ.施術5(i - 1).Text = Dataパーマ.施術5(i).Text
            Dataパーマ.施術6(i - 1).Text = Dataパーマ.施術6(i).Text

            Dataパーマ.タイム(i - 1).Text = Dataパーマ.タイム(i).Text
            Dataパーマ.メモ(i - 1).Text = Dataパーマ.メモ(i).Text

        Next
        ' After the loop, row 6 still duplicates row 5, so it is blanked last.
        Dataパーマ.P日付(6).Text = vbNullString
        Dataパーマ.主担当(6).Text = vbNullString
        Dataパーマ.スタイル(6).Text = vbNullString

        Dataパーマ.S項目(6).Text = vbNullString
        Dataパーマ.S金額(6).Text = vbNullString
        Dataパーマ.技術(6).Text = vbNullString
        Dataパーマ.G項目(6).Text = vbNullString
        Dataパーマ.G金額(6).Text = vbNullString

        Dataパーマ.薬液1(6).Text = vbNullString
        Dataパーマ.薬液2(6).Text = vbNullString
        Dataパーマ.薬液3(6).Text = vbNullString
        Dataパーマ.薬液4(6).Text = vbNullString
        Dataパーマ.薬液5(6).Text = vbNullString
        Dataパーマ.薬液6(6).Text = vbNullString
        Dataパーマ.薬液7(6).Text = vbNullString
        Dataパーマ.薬液8(6).Text = vbNullString

        Dataパーマ.薬液量1(6).Text = vbNullString
        Dataパーマ.薬液量2(6).Text = vbNullString
        Dataパーマ.薬液量3(6).Text = vbNullString
        Dataパーマ.薬液量4(6).Text = vbNullString
        Dataパーマ.薬液量5(6).Text = vbNullString
        Dataパーマ.薬液量6(6).Text = vbNullString
        Dataパーマ.薬液量7(6).Text = vbNullString
        Dataパーマ.薬液量8(6).Text = vbNullString

        Dataパーマ.パート1(6).Text = vbNullString
        Dataパーマ.パート2(6).Text = vbNullString
        Dataパーマ.パート3(6).Text = vbNullString
        Dataパーマ.パート4(6).Text = vbNullString
        Dataパーマ.パート5(6).Text = vbNullString
        Dataパーマ.パート6(6).Text = vbNullString

        Dataパーマ.施術1(6).Text = vbNullString
        Dataパーマ.施術2(6).Text = vbNullString
        Dataパーマ.施術3(6).Text = vbNullString
        Dataパーマ.施術4(6).Text = vbNullString
        Dataパーマ.施術5(6).Text = vbNullString
        Dataパーマ.施術6(6).Text = vbNullString

        Dataパーマ.タイム(6).Text = vbNullString
        Dataパーマ.メモ(6).Text = vbNullString

        '出力画像の保存場所をフォルダー別けする
        CreatePrmJpgDir()
        ' PrmJpgDir has just been refreshed for the current customer before DelPrmPic1 and
        ' DecPrmPic run. NPR is formed as in CutDataSame, e.g. customer 507 gives PrmJpgDir &
        ' "7-".
        NPR = PrmJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-"

        DelPrmPic1()
        DecPrmPic()
        パーマデータ保存()
        パーマデータ表示(1)

    End Sub

    ''' <summary>
    ''' Adds a new perm row at the top. Rows 1 to 5 move down to 2 to 6, row 6 is dropped, and row 1
    ''' keeps its fields except the date, which becomes today. The Inpスタイル picture box is emptied
    ''' before IncPrmPic and DelPrmPic1 run, followed by パーマデータ保存 and パーマデータ表示 with argument 1.
    ''' </summary>
    Public Sub IncPrmData()
        Dim i As Integer

        My.Application.DoEvents()
        ' The loop runs downward for the same reason as in CutDataSame. This routine does not call
        ' CreatePrmJpgDir, so the picture calls see whatever PrmJpgDir was last set to.
        For i = 6 To 2 Step -1
            My.Application.DoEvents()
            Dataパーマ.P日付(i).Text = Dataパーマ.P日付(i - 1).Text
            Dataパーマ.主担当(i).Text = Dataパーマ.主担当(i - 1).Text
            Dataパーマ.スタイル(i).Text = Dataパーマ.スタイル(i - 1).Text

            Dataパーマ.S金額(i).Text = Dataパーマ.S金額(i - 1).Text
            Dataパーマ.S項目(i).Text = Dataパーマ.S項目(i - 1).Text
            Dataパーマ.技術(i).Text = Dataパーマ.技術(i - 1).Text
            Dataパーマ.G金額(i).Text = Dataパーマ.G金額(i - 1).Text
            Dataパーマ.G項目(i).Text = Dataパーマ.G項目(i - 1).Text

            Dataパーマ.薬液1(i).Text = Dataパーマ.薬液1(i - 1).Text
            Dataパーマ.薬液2(i).Text = Dataパーマ.薬液2(i - 1).Text
            Dataパーマ.薬液3(i).Text = Dataパーマ.薬液3(i - 1).Text
            Dataパーマ.薬液4(i).Text = Dataパーマ.薬液4(i - 1).Text
            Dataパーマ.薬液5(i).Text = Dataパーマ.薬液5(i - 1).Text
            Dataパーマ.薬液6(i).Text = Dataパーマ.薬液6(i - 1).Text
            Dataパーマ.薬液7(i).Text = Dataパーマ.薬液7(i - 1).Text
            Dataパーマ.薬液8(i).Text = Dataパーマ.薬液8(i - 1).Text

            Dataパーマ.薬液量1(i).Text = Dataパーマ.薬液量1(i - 1).Text
            Dataパーマ.薬液量2(i).Text = Dataパーマ.薬液量2(i - 1).Text
            Dataパーマ.薬液量3(i).Text = Dataパーマ.薬液量3(i - 1).Text
            Dataパーマ.薬液量4(i).Text = Dataパーマ.薬液量4(i - 1).Text
            Dataパーマ.薬液量5(i).Text = Dataパーマ.薬液量5(i - 1).Text
            Dataパーマ.薬液量6(i).Text = Dataパーマ.薬液量6(i - 1).Text
            Dataパーマ.薬液量7(i).Text = Dataパーマ.薬液量7(i - 1).Text
            Dataパーマ.薬液量8(i).Text = Dataパーマ.薬液量8(i - 1).Text

            Dataパーマ.パート1(i).Text = Dataパーマ.パート1(i - 1).Text
            Dataパーマ.パート2(i).Text = Dataパーマ.パート2(i - 1).Text
            Dataパーマ.パート3(i).Text = Dataパーマ.パート3(i - 1).Text
            Dataパーマ.パート4(i).Text = Dataパーマ.パート4(i - 1).Text
            Dataパーマ.パート5(i).Text = Dataパーマ.パート5(i - 1).Text
            Dataパーマ.パート6(i).Text = Dataパーマ.パート6(i - 1).Text

            Dataパーマ.施術1(i).Text = Dataパーマ.施術1(i - 1).Text
            Dataパーマ.施術2(i).Text = Dataパーマ.施術2(i - 1).Text
            Dataパーマ.施術3(i).Text = Dataパーマ.施術3(i - 1).Text
            Dataパーマ.施術4(i).Text = Dataパーマ.施術4(i - 1).Text
            Dataパーマ.施術5(i).Text = Dataパーマ.施術5(i - 1).Text
            Dataパーマ.施術6(i).Text = Dataパーマ.施術6(i - 1).Text

            Dataパーマ.タイム(i).Text = Dataパーマ.タイム(i - 1).Text
            Dataパーマ.メモ(i).Text = Dataパーマ.メモ(i - 1).Text
            My.Application.DoEvents()
        Next

        Dataパーマ.P日付(1).Text = Date.Today
        Inpスタイル.PB.Image = Nothing
        My.Application.DoEvents()
        IncPrmPic()
        DelPrmPic1()
        パーマデータ保存()
        My.Application.DoEvents()
        パーマデータ表示(1)
        My.Application.DoEvents()

    End Sub

End Module
