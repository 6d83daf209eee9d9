' Loads and saves small fixed-size lists as Shift_JIS text files under SetteiDir, and reads or
' writes staff rows in the T_スタッフ table of a SQL Server database. Each file loader first makes
' sure SetteiDir exists, then copies lines into a fixed range of indexed controls on a shared
' form. Each saver deletes its file and writes one line per control, so line order in the file
' matches control index order. The two update routines shift their lists down by one, put the
' newest entry at index 1 and then call the matching save routine. Database routines build their
' connection string from SQL_FN_Dir, a database name and SQL_FN_Ext, and two of them retry until
' the connection opens.
Partial Module Module1

    ''' <summary>
    ''' Loads up to 30 lines of Y_Rireki.dat, each holding date,name,order, into rows 1 to 30 of
    ''' 予約表.Y_Hiduke, Y_Namae and Y_Order. This is the same layout that 予約履歴保存 writes.
    ''' </summary>
    Public Sub 予約履歴呼出()
        Dim riFileName = SetteiDir & "Y_Rireki.dat"
        Dim SomeDirectory As System.IO.DirectoryInfo
        Try
            ' Creating a directory that already exists does nothing, and any failure here is
            ' ignored so that loading still goes ahead.
            SomeDirectory = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try

        ' All 30 rows are blanked first, so a short or missing file leaves no stale text from an
        ' earlier load.
        For i = 1 To 30
            予約表.Y_Hiduke(i).Text = ""
            予約表.Y_Namae(i).Text = ""
            予約表.Y_Order(i).Text = ""
        Next i

        Dim rsFileReader As System.IO.StreamReader = Nothing
        Try
            ' A missing file throws here. The catch then reports the error and passes the path to
            ' CreateTxtFile.
            rsFileReader = New System.IO.StreamReader(riFileName, System.Text.Encoding.GetEncoding("shift_jis"))
            Dim intC As Integer = 1
            While rsFileReader.Peek() > -1
                Dim sp() As String
                Dim Row As String
                ' A line with fewer than two commas makes sp(1) or sp(2) throw, which jumps to the
                ' catch; rows already filled keep their text.
                Row = rsFileReader.ReadLine()
                ' セルの区切り文字を入れます.
                sp = Row.Split(","c)
                予約表.Y_Hiduke(intC).Text = sp(0)
                予約表.Y_Namae(intC).Text = sp(1)
                予約表.Y_Order(intC).Text = sp(2)
                intC = intC + 1
                If intC > 30 Then GoTo Line1
            End While
Line1:
            rsFileReader.Close()
        Catch ex As Exception
            ' This close releases the file handle when a bad line throws partway through the read.
            If rsFileReader IsNot Nothing Then rsFileReader.Close()
            Message_Show("予約履歴呼出 ■　" & ex.Message)
            CreateTxtFile(riFileName)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the 20 Data履歴.Namae entries to Rireki.dat, trimmed and one per line, replacing any
    ''' earlier file.
    ''' </summary>
    Public Sub 履歴保存()
        Dim rsFileName = SetteiDir & "Rireki.dat"
        '設定フォルダ取得と作成
        Try
            Dim SomeDirectory As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try
        Try
            ' The file is deleted first so that the append-mode writer below starts from an empty
            ' file. Delete does not throw for a missing file, and any other failure is ignored.
            System.IO.File.Delete(rsFileName)
        Catch ex As Exception

        End Try

        Dim salonNameStream As System.IO.StreamWriter
        Try
            salonNameStream = New System.IO.StreamWriter(rsFileName, True, System.Text.Encoding.GetEncoding("shift_jis"))
            For i = 1 To 20
                salonNameStream.WriteLine(Trim(Data履歴.Namae(i).Text))
                Dim StrKeyName As String = Data履歴.Namae(i).Text
            Next i
            salonNameStream.Close()

        Catch ex As Exception
            SendMEssageToAttention("履歴保存 ■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the 30 reservation rows to Y_Rireki.dat as date,name,order lines in index order, which
    ''' is the format 予約履歴呼出 reads back.
    ''' </summary>
    Public Sub 予約履歴保存()
        Dim rsFileName = SetteiDir & "Y_Rireki.dat"
        '設定フォルダ取得と作成
        Try
            Dim SomeDirectory As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try
        Try
            System.IO.File.Delete(rsFileName)
        Catch ex As Exception

        End Try

        Dim salonNameStream As System.IO.StreamWriter
        Try
            salonNameStream = New System.IO.StreamWriter(rsFileName, True, System.Text.Encoding.GetEncoding("shift_jis"))
            Dim i As Integer = 0
            Dim str As String
            For i = 1 To 30
                ' Blank rows still produce a line of ",", so the file always has exactly 30 lines.
                str = 予約表.Y_Hiduke(i).Text & "," & 予約表.Y_Namae(i).Text & "," & 予約表.Y_Order(i).Text
                salonNameStream.WriteLine(str)
            Next i
            salonNameStream.Close()

        Catch ex As Exception
            SendMEssageToAttention("予約履歴保存 ■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the current Data顧客 customer to the top of the 20-entry history unless an entry with the
    ''' same leading number is already there, then saves the history.
    ''' </summary>
    Public Sub 履歴更新()
        Dim flg As Boolean = False
        Dim i As Integer = 0
        For i = 1 To 20
            ' Val reads only the leading number of an entry, so "123:名前" gives 123. Entries are
            ' therefore matched on customer number alone.
            Dim h As Integer = Val(Data履歴.Namae(i).Text)
            Dim no As Integer = Val(Data顧客.No.Text)
            ' Every slot is checked, with no early exit. Blank slots give Val a result of 0, so a
            ' customer whose number is 0 or blank always counts as already present.
            If Val(Data履歴.Namae(i).Text) = Val(Data顧客.No.Text) Then flg = True
        Next i

        If flg = False Then
            ' Copying from the bottom up (19 to 20, 18 to 19, … 1 to 2) drops the oldest entry at
            ' 20 and never overwrites a slot before it is copied. Each moved slot is also reset to
            ' black text.
            For i = 19 To 1 Step -1
                Data履歴.Namae(i + 1).Text = Data履歴.Namae(i).Text
                Data履歴.Namae(i + 1).ForeColor = Color.Black
            Next i
            ' New entries take the form number:name, which is the form the Val comparison above
            ' depends on.
            Data履歴.Namae(1).Text = Data顧客.No.Text & ":" & Data顧客.名前.Text
            ' After the Step -1 loop finishes, i is 0, so レジ済判定 receives 0 as its second argument.
            Call レジ済判定(Val(Data顧客.No.Text), i)
        End If
        履歴保存()
    End Sub

    ''' <summary>
    ''' Pushes a new row onto index 1, moves rows 1 to 29 down one place and drops row 30, then
    ''' rewrites Y_Rireki.dat so that the file matches the 30 rows shown.
    ''' </summary>
    Public Sub 予約履歴更新(ByVal Hizuke As String, ByVal Namae As String, ByVal Order As String)
        Dim i As Integer = 0
        For i = 29 To 1 Step -1
            予約表.Y_Hiduke(i + 1).Text = 予約表.Y_Hiduke(i).Text
            予約表.Y_Namae(i + 1).Text = 予約表.Y_Namae(i).Text
            予約表.Y_Order(i + 1).Text = 予約表.Y_Order(i).Text
        Next i
        予約表.Y_Hiduke(1).Text = Hizuke
        予約表.Y_Namae(1).Text = Namae
        予約表.Y_Order(1).Text = Order
        予約履歴保存()
    End Sub

    ''' <summary>
    ''' Reads up to 10 lines of Kinsyu.dat into inp金種.Start(1) through Start(10). If the file is
    ''' shorter, the remaining boxes keep their current text because they are not cleared.
    ''' </summary>
    Public Sub 金種呼出()
        Dim rikinFileName = SetteiDir & "Kinsyu.dat"
        '設定フォルダ取得と作成
        Try
            Dim SomeDirectory As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try

        Dim SalonNumberStream As System.IO.StreamReader
        Try
            Dim p As Integer = 1
            SalonNumberStream = New IO.StreamReader(rikinFileName, System.Text.Encoding.GetEncoding("shift_jis"))
            While SalonNumberStream.Peek() > -1
                inp金種.Start(p).Text = SalonNumberStream.ReadLine()
                p = p + 1
                ' Exiting after the tenth line keeps p inside the 1 to 10 range of Start.
                If p > 10 Then
                    Exit While
                End If
            End While
            SalonNumberStream.Close()

        Catch ex As Exception
            Message_Show("金種呼出 ■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the 10 inp金種.Start boxes to Kinsyu.dat, trimmed and in index order, which is what 金種呼出
    ''' reads back.
    ''' </summary>
    Public Sub 金種保存()
        Dim rikinFileName = SetteiDir & "Kinsyu.dat"
        '設定フォルダ取得と作成
        Try
            Dim SomeDirectory As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try
        Try
            System.IO.File.Delete(rikinFileName)
        Catch ex As Exception
        End Try

        Dim salonNameStream As System.IO.StreamWriter
        Dim salonKana As String

        Try
            salonNameStream = New System.IO.StreamWriter(rikinFileName, True, System.Text.Encoding.GetEncoding("shift_jis"))
            Dim i As Integer
            For i = 1 To 10
                salonNameStream.WriteLine(Trim(inp金種.Start(i).Text))
                salonKana = inp金種.Start(i).Text
            Next i
            salonNameStream.Close()
        Catch ex As Exception
            Message_Show("金種保存 ■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills Stuff(1) through Stuff(30) with the スタッフ名 values from T_スタッフ, looked up by 番号. The
    ''' method only gets past the open once a connection succeeds.
    ''' </summary>
    Public Sub ReadStuff()
        Dim cnn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
Reconnect:
        cnn.ConnectionString = SQL_FN_Dir & "WebRsvCfg" & SQL_FN_Ext
        Try
            cnn.Open()

        Catch ex As Exception
            If InStr(ex.Message, "サーバーが見つからない") <> 0 Then
                Call StartSQL(SQLName)
            End If
            If InStr(ex.Message, "オペレーティング システム エラー 5: ") <> 0 Then

            End If
            Call ChkSql()
            Call ChkErrMess(ex.Message)
            ' After the message, setSQL is shown, and the loop below pumps messages until
            ' something sets NoSQLServer to False. The open is then retried from Reconnect.
            Message_Show(ex.Message & vbCrLf & "次に表示されるサーバーを選択してください。" & vbCrLf & "一覧にサーバー名がない場合、サーバーをスタートしてください。")
            setSQL.Show()
            NoSQLServer = True
            Do While NoSQLServer = True
                My.Application.DoEvents()
            Loop
            GoTo Reconnect
        End Try
        cmd.Connection = cnn

        Dim no As Integer
        For no = 1 To 30
            Dim Nmbr = Trim(Str(no))
            Try
                cmd.CommandText = "SELECT スタッフ名 FROM T_スタッフ where 番号=" & Nmbr
                ' An error for one number is ignored and the loop moves on to the next, so that
                ' slot of Stuff is not filled by this query.
                Stuff(no) = cmd.ExecuteScalar
                Debug.Print(Stuff(no))
            Catch ex As Exception
            End Try
        Next
        cnn.Close()
        cnn.Dispose()
    End Sub

    ''' <summary>
    ''' Loads numbers 1 to 30 and their name, EDISON and HPB columns into the boxes of set担当者. The
    ''' form is disabled and shows a wait cursor while this runs.
    ''' </summary>
    Public Sub 担当呼出()

        set担当者.Cursor = Cursors.WaitCursor
        set担当者.Enabled = False
        My.Application.DoEvents()


        Dim cnn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        cnn.ConnectionString = SQL_FN_Dir & "WebRsvCfg" & SQL_FN_Ext
        ' Unlike 担当保存, this keeps retrying the open and pumps messages between tries, so it does
        ' not return until the database can be reached.
        Do
            Try
                cnn.Open()

            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") <> 0 Then

                End If
                Call ChkErrMess(ex.Message)
                Message_Show(ex.Message)
                Call ChkSql()
                My.Application.DoEvents()
            End Try
        Loop Until cnn.State = ConnectionState.Open
        cmd.Connection = cnn

        Dim no As Integer
        For no = 1 To 30
            Dim Nmbr = Trim(Str(no))
            Try
                ' The number box is filled before the queries run, so it shows the number even if
                ' the lookups for that row fail.
                set担当者.bangou(no).Text = Nmbr

                cmd.CommandText = "SELECT スタッフ名 FROM T_スタッフ where 番号=" & Nmbr
                set担当者.tantou(no).Text = cmd.ExecuteScalar
                ' The name query runs a second time so that the shared Stuff array gets the same
                ' value as the form box.
                Stuff(no) = cmd.ExecuteScalar

                cmd.CommandText = "SELECT EDISON FROM T_スタッフ where 番号=" & Nmbr
                set担当者.edison(no).Text = cmd.ExecuteScalar

                cmd.CommandText = "SELECT HPB FROM T_スタッフ where 番号=" & Nmbr
                set担当者.hpb(no).Text = cmd.ExecuteScalar

            Catch ex As Exception
            End Try
            ' Calling DoEvents on each row keeps the disabled form repainting during the 30 round
            ' trips.
            My.Application.DoEvents()
        Next no
        cnn.Close()
        cnn.Dispose()

        set担当者.Enabled = True
        set担当者.Cursor = Cursors.Default
        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Writes the 30 rows of set担当者 back to T_スタッフ. Any missing 番号 is inserted first, so the UPDATE
    ''' that follows always has a row to change.
    ''' </summary>
    Public Sub 担当保存()

        set担当者.Cursor = Cursors.WaitCursor
        set担当者.Enabled = False
        My.Application.DoEvents()

        Dim no As Integer
        Dim i As Integer = 0

        Dim cnn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        cnn.ConnectionString = SQL_FN_Dir & "WebRsvCfg" & SQL_FN_Ext
        Try
            cnn.Open()

        Catch ex As Exception

            Call ChkErrMess(ex.Message)
            Message_Show(ex.Message)
            Call ChkSql()
            My.Application.DoEvents()
            ' When the open fails, the form is re-enabled and the method returns without writing
            ' anything.
            cnn.Dispose()
            set担当者.Cursor = Cursors.Default
            set担当者.Enabled = True
            Exit Sub
        End Try
        cmd.Connection = cnn

        Try
            For no = 1 To 30
                Dim Nmbr = Trim(Str(no))
                ' The same command object is reused for every number, so its parameters are
                ' cleared before the three values are added again below.
                cmd.Parameters.Clear()
                cmd.CommandText = "SELECT COUNT(*) FROM T_スタッフ where 番号= " & Nmbr & ""
                i = cmd.ExecuteScalar
                ' For example, if number 7 has no row, an INSERT of just 番号 creates one, and the
                ' UPDATE below then fills its name, EDISON and HPB columns.
                If i = 0 Then
                    cmd.CommandText = "INSERT INTO T_スタッフ (番号) VALUES('" & Nmbr & "')"
                    Try
                        cmd.ExecuteScalar()
                    Catch ex As Exception
                    End Try
                End If
                Dim h As String = ""
                h = "スタッフ名 =@tantou,"
                h = h & " EDISON =@edison,"
                h = h & " HPB =@hpb"
                cmd.Parameters.AddWithValue("@tantou", set担当者.tantou(no).Text)
                cmd.Parameters.AddWithValue("@edison", set担当者.edison(no).Text)
                cmd.Parameters.AddWithValue("@hpb", set担当者.hpb(no).Text)
                cmd.CommandText = "UPDATE T_スタッフ SET " & h & " where 番号= " & Nmbr & ""
                cmd.ExecuteScalar()
            Next no
        Finally
            ' The connection is closed even when the count, insert or update query throws, and
            ' that exception then passes on to the caller.
            cnn.Close()
            cnn.Dispose()
        End Try

        set担当者.Cursor = Cursors.Default
        set担当者.Enabled = True
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Replaces the items of Inp支出.口座 with the first 10 lines of kouza.dat.
    ''' </summary>
    Public Sub 口座表示()

        Dim kouzaFileName = SetteiDir & "kouza.dat"
        '設定フォルダ取得と作成
        Try
            Dim SomeDirectory As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try

        Inp支出.口座.Items.Clear()
        Try
            Dim encode As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
            Dim stringArray() As String = System.IO.File.ReadAllLines(kouzaFileName, encode)
            Dim i As Integer
            ' Exactly 10 lines are read. If the file has fewer, stringArray(i - 1) throws after
            ' the earlier items have been added, and the error message is shown.
            For i = 1 To 10
                Inp支出.口座.Items.Add(stringArray(i - 1))
            Next
        Catch ex As Exception
            Message_Show("口座表示 ■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first 10 lines of kouza.dat into Set口座.kouza(1) through kouza(10), the same boxes
    ''' that 口座保存 writes back.
    ''' </summary>
    Public Sub 口座呼出()

        Dim kouzaFileName = SetteiDir & "kouza.dat"
        '設定フォルダ取得と作成
        Try
            Dim SomeDirectory As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try

        Try
            Dim encode As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
            Dim stringArray() As String = System.IO.File.ReadAllLines(kouzaFileName, encode)
            Dim i As Integer
            For i = 1 To 10
                Set口座.kouza(i).Text = stringArray(i - 1)
                My.Application.DoEvents()
            Next
        Catch ex As Exception
            Message_Show("口座呼出 ■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites kouza.dat from the 10 Set口座.kouza boxes, trimmed and one line per box.
    ''' </summary>
    Public Sub 口座保存()
        Dim kouzaFileName = SetteiDir & "kouza.dat"
        '設定フォルダ取得と作成
        Try
            Dim SomeDirectory As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try
        Try
            System.IO.File.Delete(kouzaFileName)
        Catch ex As Exception
        End Try

        Dim salonNameStream As System.IO.StreamWriter

        Try
            ' The writer is opened with append set to False, so it truncates any file still left
            ' after the Delete above.
            salonNameStream = New System.IO.StreamWriter(kouzaFileName, False, System.Text.Encoding.GetEncoding("shift_jis"))

            For i = 1 To 10
                salonNameStream.WriteLine(Trim(Set口座.kouza(i).Text))
                My.Application.DoEvents()
            Next i
            salonNameStream.Close()
        Catch ex As Exception
            Message_Show("口座保存 ■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills Inp支出.摘要 with 20 entries built from the first 20 lines of tekiyou.dat. Each line is
    ''' split around its first colon and shown as "m [str]".
    ''' </summary>
    Public Sub 摘要表示()
        Dim FileName = SetteiDir & "tekiyou.dat"
        '設定フォルダ取得と作成
        Try
            Dim SomeDirectory As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try

        Try
            Dim Encode As System.Text.Encoding =
System.Text.Encoding.GetEncoding("shift_jis")
            Dim txt() As String = System.IO.File.ReadAllLines(FileName, Encode)
            Inp支出.摘要.Items.Clear()
            Dim i As Integer
            For i = 1 To 20
                Dim txt1 As String = txt(i - 1)
                ' n is the 1-based position of the first colon, or 0 if the line has none. With n
                ' at 0, Right receives -1 and throws, which ends the list at that line through the
                ' catch.
                Dim n As Integer = InStr(txt1, ":")
                Dim m As String = Trim(Left(txt1, n))
                Dim str As String = Trim(Right(txt1, n - 1))
                Inp支出.摘要.Items.Add(m + " [" + str + "]")
                My.Application.DoEvents()
            Next
        Catch ex As Exception
            Message_Show("摘要表示■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first line of tenpoid.dat into 予約表.EDISON_ID and the second into ＨＰＢ店舗ＩＤ. Any
    ''' failure, including a missing file or fewer than two lines, blanks both boxes without showing
    ''' a message.
    ''' </summary>
    Public Sub 店舗ＩＤ呼出()
        Dim FileName = SetteiDir & "tenpoid.dat"
        '設定フォルダ取得と作成
        Try
            Dim SomeDirectory As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try

        Try
            Dim Encode As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")

            Dim txt() As String = System.IO.File.ReadAllLines(FileName, Encode)
            予約表.EDISON_ID.Text = txt(0)
            予約表.ＨＰＢ店舗ＩＤ.Text = txt(1)
        Catch ex As Exception
            予約表.EDISON_ID.Text = ""
            予約表.ＨＰＢ店舗ＩＤ.Text = ""
        End Try
    End Sub
    ''' <summary>
    ''' Stores the encrypted 予約表.PassWord in My.Settings.Yoyaku_Pass, then rewrites tenpoid.dat as
    ''' two trimmed lines that 店舗ＩＤ呼出 reads back by position.
    ''' </summary>
    Public Sub 店舗ＩＤ保存()
        Dim FileName = SetteiDir & "tenpoid.dat"
        '設定フォルダ取得と作成
        Try
            Dim SomeDirectory As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception

        End Try
        Try
            System.IO.File.Delete(FileName)
        Catch ex As Exception
        End Try
        ' This runs before the file write, so the setting changes even if writing tenpoid.dat
        ' fails.
        My.Settings.Yoyaku_Pass = EncryptString(予約表.PassWord.Text, pswd1)

        Dim sr As System.IO.StreamWriter
        Try
            sr = New System.IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("shift_jis"))
            sr.WriteLine(Trim(予約表.RESERVA_ID.Text))
            sr.WriteLine(Trim(予約表.ＨＰＢ店舗ＩＤ.Text))
            sr.Close()
        Catch ex As Exception
            Message_Show("担当保存 ■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Searches a candidate table for values that contain Kouho and shows the result in frm候補.DGV
    ''' as a read-only grid, then shows frm候補.
    ''' </summary>
    Public Sub 候補表示(ByVal Kouho As String)
        Dim strSQL As String

        Dim ds As New DataSet()
        Dim adp As SqlClient.SqlDataAdapter
        Dim Cnn As New SqlClient.SqlConnection
        Dim Cmm As New SqlClient.SqlCommand

        Cnn.ConnectionString = SQL_FN_Dir & "Candidates" & SQL_FN_Ext
        Dim strSQL_2 As String = ""
        Dim s As String = frm候補.Obj.Text
        ' The table name is frm候補.Obj.Text with one trailing nonzero digit removed, so "スタイル2"
        ' queries スタイル. A final 0 or a non-digit is kept, because Val returns 0 for both.
        If Val(s.Substring(Len(s) - 1)) <> 0 Then
            s = s.Substring(0, Len(s) - 1)
        End If
        ' This test uses the unmodified text, so only exactly "スタイル" returns all columns. "スタイル2"
        ' takes the branch that returns only the 候補 column.
        If frm候補.Obj.Text = "スタイル" Then
            strSQL_2 = "SELECT DISTINCT * FROM " & s
            strSQL_2 &= " WHERE 候補 LIKE @kouho"
        Else
            strSQL_2 = "SELECT DISTINCT 候補 FROM " & s
            strSQL_2 &= " WHERE 候補 LIKE @kouho"
        End If

        strSQL = strSQL_2

        Try
            ' The adapter opens and closes its own connection from the connection string. Cnn is
            ' never opened, so the Close and Dispose at the end only release the object.
            adp = New SqlClient.SqlDataAdapter(strSQL, Cnn.ConnectionString)
            ' The search text is wrapped in % so LIKE matches it anywhere; for example, Kouho
            ' "カット" gives the pattern "%カット%".
            adp.SelectCommand.Parameters.AddWithValue("@kouho", "%" & Kouho & "%")
            adp.Fill(ds, "TEST")
            frm候補.DGV.DataSource = ds.Tables("TEST")
        Catch ex As Exception
            If InStr(ex.Message, "オペレーティング システム エラー 5: ") <> 0 Then

            End If
            Call Message_Show(ex.Message)
            ChkErrMess(ex.Message)
            Call ChkSql()
        End Try

        My.Application.DoEvents()

        ' These grid settings are applied even when the fill failed, in which case the grid keeps
        ' whatever DataSource it had before.
        frm候補.DGV.AllowUserToDeleteRows = False
        frm候補.DGV.ReadOnly = True
        frm候補.DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        frm候補.DGV.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        Try
            frm候補.Show()
        Catch ex As Exception

        End Try


        Cnn.Close()
        Cnn.Dispose()
    End Sub

End Module
