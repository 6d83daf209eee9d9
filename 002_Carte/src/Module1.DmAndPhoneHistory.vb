' Loads and saves a customer's direct-mail history and next-mail date in the T_DM table, keyed by
' the customer number typed on the customer form. It also lists other customers who share the
' first phone number, switches the look of the customer fields, and keeps two twenty-line history
' lists in Shift-JIS text files. The four T_DM routines each open their own connection, retrying
' until it opens, and add a row for the current number when none exists before reading or writing
' it. IncDM and 電話履歴更新 shift their on-screen slots down one place, put the new entry in slot 1,
' and then call the matching save routine. The form controls are therefore the shared state
' between the display and save routines. The file routines create the settings folder first and
' create an empty file when a read fails.
Imports System.Data.SqlClient


Partial Module Module1

    ''' <summary>
    ''' Fills the ten date and type slots of the DM form from the T_DM row whose 番号 matches the
    ''' customer number, first adding an empty row if none exists.
    ''' </summary>
    Public Sub ＤＭデータ表示()

        Dim con As New SqlConnection    'コントロールオブジェクト
        Dim cmd As New SqlCommand    'コントロールオブジェクト
        Dim dr, I As Integer
        Dim S As String
        '-------------------------顧客データ読み込み

        con.ConnectionString = SQL_FN_Dir & "DM" & SQL_FN_Ext

        ' Keeps trying to open until it succeeds, with no attempt limit. Each failure shows the
        ' message and runs the error and SQL checks, and DoEvents lets the UI repaint between
        ' attempts.
        Do
            Try
                con.Open()    'データベースファイルを開く
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                End If
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                My.Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop

        cmd.Connection = con
        ' Val turns the text into a number, so "0012" and " 12 " both query number 12, and text
        ' with no leading digits gives 0. Str puts a leading space before a positive number, which
        ' SQL ignores.
        cmd.CommandText = ("SELECT COUNT(*) FROM T_DM where 番号= " & Str(Val(Data顧客.No.Text))) & ""
        dr = cmd.ExecuteScalar

        ' A nonzero count skips the insert, so this routine does not add a second row for the same
        ' number.
        If dr <> 0 Then
            GoTo Next_index
        End If
        cmd.CommandText = "INSERT INTO T_DM (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
        ' An insert failure is swallowed. The column reads below then find no row and blank each
        ' slot in their catch blocks.
        Try
            cmd.ExecuteScalar()
        Catch ex As Exception
        End Try

Next_index:
        For I = 1 To 10
            S = Trim(Str(I))    'DM index
            cmd.CommandText = ("SELECT 日付" & S & " FROM T_DM where 番号=" & Trim(Str(Val(Data顧客.No.Text))))
            Try
                ' If no row exists, ExecuteScalar returns Nothing, ToString throws, and the catch
                ' blanks the slot. A NULL column comes back as DBNull, whose ToString is an empty
                ' string.
                DataDM.hiduke(I).Text = cmd.ExecuteScalar.ToString
            Catch ex As Exception
                Debug.Print(ex.Message)
                DataDM.hiduke(I).Text = ""
            End Try

            cmd.CommandText = ("SELECT 種別" & S & " FROM T_DM where 番号=" & Trim(Str(Val(Data顧客.No.Text))))
            Try
                DataDM.dm(I).Text = cmd.ExecuteScalar.ToString
            Catch ex As Exception
                Debug.Print(ex.Message)
                DataDM.dm(I).Text = ""
            End Try
        Next
        con.Close()

        con.Dispose()

    End Sub
    ''' <summary>
    ''' Writes the ten date and type slots back to the current customer's T_DM row, one UPDATE per
    ''' slot, after making sure the row exists as the display routine does.
    ''' </summary>
    Public Sub ＤＭデータ保存()

        Dim con As New SqlConnection    'コントロールオブジェクト
        Dim cmd As New SqlCommand    'コントロールオブジェクト
        Dim dr, I As Integer
        Dim Ss, Sss As String
        '-------------------------顧客データ読み込み

        con.ConnectionString = SQL_FN_Dir & "DM" & SQL_FN_Ext

        Do
            Try
                con.Open()    'データベースファイルを開く
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                End If
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                My.Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop

        cmd.Connection = con
        cmd.CommandText = ("SELECT COUNT(*) FROM T_DM where 番号= " & Str(Val(Data顧客.No.Text))) & ""
        dr = cmd.ExecuteScalar

        If dr <> 0 Then
            GoTo Next_index
        End If
        cmd.CommandText = "INSERT INTO T_DM (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
        Try
            cmd.ExecuteScalar()
        Catch ex As Exception
        End Try

Next_index:
        Sss = ""
        For I = 1 To 10
            Ss = Trim(Str(I))
            ' For I = 2 the statement becomes "UPDATE T_DM SET 日付2 = @Hiduke, 種別2 = @Dm where 番号=
            ' 2". The values are bound as parameters, while the column names come from the loop
            ' counter.
            Sss = "日付" & Ss & " = @Hiduke,"

            Sss = Sss & " 種別" & Ss & " = @Dm "
            Debug.Print(Sss)

            cmd.CommandText = ("UPDATE T_DM SET " & Sss & "where 番号= " & Trim(Str(Val(Data顧客.No.Text)))) & ""
            ' The same command object is reused for every slot, so the parameters are cleared
            ' first to keep @Hiduke and @Dm from being added twice.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@Hiduke", DataDM.hiduke(I).Text)
            cmd.Parameters.AddWithValue("@Dm", DataDM.dm(I).Text)
            ' A failed slot is only printed, and the loop goes on to the next slot, so a save can
            ' be partly applied.
            Try
                cmd.ExecuteScalar()
            Catch ex As Exception
                Debug.Print(ex.Message)
            End Try

        Next

        con.Close()

        con.Dispose()

    End Sub

    ''' <summary>
    ''' Shows the current customer's 日付1 in the customer form's DM予定 box.
    ''' </summary>
    Public Sub 次回ＤＭ発行日表示()

        Dim con As New SqlConnection    'コントロールオブジェクト
        Dim cmd As New SqlCommand    'コントロールオブジェクト
        Dim I As Integer
        Dim Ss As String
        '-------------------------顧客データ読み込み

        con.ConnectionString = SQL_FN_Dir & "DM" & SQL_FN_Ext

        Do
            Try
                con.Open()    'データベースファイルを開く
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                End If
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                My.Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop

        cmd.Connection = con

        Ss = Trim(Str(I))
        cmd.CommandText = ("SELECT 日付1 FROM T_DM where 番号=" & Trim(Str(Val(Data顧客.No.Text))))
        ' The query runs twice, once for the debug output and once for the box. Convert.ToString
        ' turns both Nothing and DBNull into an empty string.
        Debug.Print(Convert.ToString(cmd.ExecuteScalar))
        Data顧客.DM予定.Text = Convert.ToString(cmd.ExecuteScalar)

        con.Close()

        con.Dispose()

    End Sub
    ''' <summary>
    ''' Sets 日付1 of the current customer's row to today plus 60 days, adding the row if needed, then
    ''' reloads the DM slots and the customer display.
    ''' </summary>
    Public Sub 次回ＤＭ発行日登録()

        Dim con As New SqlConnection    'コントロールオブジェクト
        Dim cmd As New SqlCommand    'コントロールオブジェクト
        Dim dr As Integer
        Dim myDate As Date
        '-------------------------顧客データ読み込み

        con.ConnectionString = SQL_FN_Dir & "DM" & SQL_FN_Ext

        Do
            Try
                con.Open()    'データベースファイルを開く
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                End If
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                My.Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop

        cmd.Connection = con
        ' The count binds the raw text as a parameter, while the insert and update below use the
        ' Val-converted number. The two can differ for text such as "012".
        cmd.CommandText = ("SELECT COUNT(*) FROM T_DM where 番号= @No")
        cmd.Parameters.AddWithValue("@No", Data顧客.No.Text)
        dr = cmd.ExecuteScalar
        If dr = 0 Then
            cmd.CommandText = "INSERT INTO T_DM (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
            Try
                cmd.ExecuteScalar()
            Catch ex As Exception
            End Try
        End If

        ' Date.Now is turned into text and parsed back with the current culture, which drops the
        ' fractional seconds.
        myDate = Date.Parse(Date.Now)

        ' AddDays counts calendar days and carries over month and year ends on its own.
        myDate = myDate.AddDays(60)

        ' In the format string, "/" is the current culture's date separator. The result is stored
        ' as a Unicode string literal.
        cmd.CommandText = "update T_DM set 日付1= N'" & myDate.ToString("yyyy/MM/dd") & "' where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        cmd.ExecuteScalar()

        con.Close()

        con.Dispose()
        ＤＭデータ表示()
        顧客データ表示()
    End Sub
    ''' <summary>
    ''' Puts a new DM entry in front of the ten-slot history. Slots 1 to 9 move to 2 to 10, and the
    ''' old slot 10 is overwritten. Slot 1 gets today's date and DMtype, and the whole list is then
    ''' saved.
    ''' </summary>
    Public Sub IncDM(DMtype As String)
        Dim I As Integer
        ' Counting down from 9 copies each slot before it is overwritten. Counting up would copy
        ' slot 1 into every slot.
        For I = 9 To 1 Step -1
            DataDM.hiduke(I + 1).Text = DataDM.hiduke(I).Text
            DataDM.dm(I + 1).Text = DataDM.dm(I).Text
        Next
        ' Date.Now.Date.ToString uses the default format, which includes a midnight time part.
        DataDM.hiduke(1).Text = Date.Now.Date.ToString
        DataDM.dm(1).Text = DMtype


        ＤＭデータ保存()

    End Sub
    ''' <summary>
    ''' Shows, in the family grid, customers whose 電話1 contains the current customer's first phone
    ''' number. The grid stays hidden when there is one match or none.
    ''' </summary>
    Public Sub 家族データ表示()

        Dim con As New SqlConnection    'コントロールオブジェクト
        Dim cmd As New SqlCommand    'コントロールオブジェクト
        Dim dset As New DataSet
        Dim sqlCmd As SqlDataAdapter
        Dim sSQL As String

        Data家族.DGV.Visible = False
        Data家族.DGV.DataSource = Nothing

        '-------------------------顧客データ読み込み
        con.ConnectionString = SQL_FN_Dir & "顧客データ" & SQL_FN_Ext

        Dim denwaNo1 As String = ""
        Dim denwaNo2, denwaNo3, denwaNo4, denwaNo5 As String

        Try
            ' The first phone entry must exist and be non-empty. Otherwise the routine exits with
            ' the grid hidden and unbound.
            denwaNo1 = Data顧客.電話番号.Items(0)
            If Len(denwaNo1) = 0 Then
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try

        Try

            ' If the list has fewer than five entries, the first missing index throws and a
            ' message is shown, but the search below still runs.
            denwaNo2 = Trim(Data顧客.電話番号.Items(1))

            denwaNo3 = Trim(Data顧客.電話番号.Items(2))

            denwaNo4 = Trim(Data顧客.電話番号.Items(3))

            denwaNo5 = Trim(Data顧客.電話番号.Items(4))

        Catch ex As Exception
            Message_Show(ex.Message)
            ChkSql()
        End Try

        'データグリッドビューの作成
        Try
            ' LIKE with % on both sides matches the number anywhere in 電話1. The len(@Tel) check
            ' keeps an empty number from matching every row. DISTINCT gives one line per 番号 and
            ' 名前, in number order.
            sSQL = "SELECT DISTINCT 番号,名前 FROM T_顧客情報 WHERE ((電話1 LIKE N'%' + @Tel + N'%') and (len(@Tel) <> 0)) ORDER BY 番号"
            ' The adapter opens and closes its own connection from the connection string. con is
            ' never opened in this routine.
            sqlCmd = New System.Data.SqlClient.SqlDataAdapter(sSQL, con.ConnectionString)
            sqlCmd.SelectCommand.Parameters.AddWithValue("@Tel", denwaNo1)
            sqlCmd.Fill(dset, "TEST")
            Data家族.DGV.DataSource = dset.Tables("TEST")

            ' With one row or none, the grid is unbound, the count is blanked, and the grid stays
            ' hidden.
            If (Data家族.DGV.BindingContext(Data家族.DGV.DataSource, Data家族.DGV.DataMember).Count <= 1) Then

                Data家族.DGV.DataSource = Nothing
                Data家族.件数.Text = ""
                Exit Sub
            End If

        Catch ex As Exception
            Message_Show(ex.Message)
            ChkErrMess(ex.Message)

        End Try

        Try

            ' Str puts a leading space before a positive count, so 3 rows show as " 3 件".
            Data家族.件数.Text = Str(Data家族.DGV.BindingContext(Data家族.DGV.DataSource, Data家族.DGV.DataMember).Count) & " 件"

        Catch ex As Exception

        End Try

        Data家族.DGV.Visible = True        '-------------見えにする

    End Sub
    ''' <summary>
    ''' Only a value equal to "False" gives the greyed look of ivory backgrounds and light grey
    ''' text. Any other value gives white backgrounds and black text. 誕生日 keeps its FloralWhite
    ''' background either way.
    ''' </summary>
    Public Sub TxtDgv_Enabled(T_F As Object)

        Select Case T_F
            Case "False"
                Data顧客.No.BackColor = Color.Ivory
                Data顧客.Zip.BackColor = Color.Ivory
                Data顧客.名前.BackColor = Color.Ivory
                Data顧客.なまえ.BackColor = Color.Ivory
                Data顧客.市町村.BackColor = Color.Ivory
                Data顧客.番地.BackColor = Color.Ivory
                Data顧客.電話番号.BackColor = Color.Ivory
                Data顧客.メール.BackColor = Color.Ivory
                Data顧客.誕生日.BackColor = Color.FloralWhite

                Data顧客.No.ForeColor = Color.Gainsboro
                Data顧客.Zip.ForeColor = Color.Gainsboro
                Data顧客.名前.ForeColor = Color.Gainsboro
                Data顧客.なまえ.ForeColor = Color.Gainsboro
                Data顧客.市町村.ForeColor = Color.Gainsboro
                Data顧客.番地.ForeColor = Color.Gainsboro
                Data顧客.電話番号.ForeColor = Color.Gainsboro
                Data顧客.メール.ForeColor = Color.Gainsboro
                Data顧客.誕生日.ForeColor = Color.Gainsboro

                ' T_F is "False" here, so converting it to Boolean hides the grid.
                Data家族.DGV.Visible = T_F

            Case Else
                Data顧客.No.BackColor = Color.White
                Data顧客.Zip.BackColor = Color.White
                Data顧客.名前.BackColor = Color.White
                Data顧客.なまえ.BackColor = Color.White
                Data顧客.市町村.BackColor = Color.White
                Data顧客.番地.BackColor = Color.White
                Data顧客.電話番号.BackColor = Color.White
                Data顧客.メール.BackColor = Color.White
                Data顧客.誕生日.BackColor = Color.FloralWhite

                Data顧客.No.ForeColor = Color.Black
                Data顧客.Zip.ForeColor = Color.Black
                Data顧客.名前.ForeColor = Color.Black
                Data顧客.なまえ.ForeColor = Color.Black
                Data顧客.市町村.ForeColor = Color.Black
                Data顧客.番地.ForeColor = Color.Black
                Data顧客.電話番号.ForeColor = Color.Black
                Data顧客.メール.ForeColor = Color.Black
                Data顧客.誕生日.ForeColor = Color.Black
                ' T_F must convert to Boolean here. For example, "True" shows the grid.
                Data家族.DGV.Visible = T_F

        End Select

    End Sub

    ''' <summary>
    ''' Resets only the backgrounds of the customer fields, leaving No and all text colors as they
    ''' are.
    ''' </summary>
    Public Sub data顧客TextBoxbackcolorToWhite()
        Data顧客.名前.BackColor = Color.White
        Data顧客.なまえ.BackColor = Color.White
        Data顧客.市町村.BackColor = Color.White
        Data顧客.番地.BackColor = Color.White
        Data顧客.Zip.BackColor = Color.White
        Data顧客.電話番号.BackColor = Color.White
        Data顧客.メール.BackColor = Color.White
        Data顧客.誕生日.BackColor = Color.FloralWhite

    End Sub
    ''' <summary>
    ''' Reloads the twenty phone-history slots from Tel.dat and the twenty name slots from
    ''' TelNamae.dat, putting line n into slot n.
    ''' </summary>
    Public Sub 電話履歴呼出()

        Dim TelFileName As String
        Dim NamaeFileName As String
        Dim di As System.IO.DirectoryInfo
        TelFileName = SetteiDir & "Tel.dat"
        NamaeFileName = SetteiDir & "TelNamae.dat"

        ' Creating the folder first means a missing folder does not make the reads below fail.
        ' CreateDirectory does nothing if the folder already exists.
        Try
            ' 設定フォルダを作成する
            di = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception
            ' 作成に失敗したとき
        End Try
        Dim j = 1
        ' Blanks all twenty slots first, so a file with fewer lines leaves the remaining slots
        ' empty.
        Do
            Data履歴.Tel(j).Text = ""
            Data履歴.Tel_Namae(j).Text = ""
            j += 1
            If j > 20 Then
                Exit Do
            End If
        Loop

        Try
            Dim st As System.IO.StreamReader =
                    New System.IO.StreamReader(TelFileName,
                                               System.Text.Encoding.GetEncoding("shift_jis"))

            Dim i As Integer = 1
            ' Peek returns -1 at the end of the file. Reading stops there or after the twentieth
            ' line, whichever comes first.
            Do While st.Peek() > -1     '最終行から次の行にPeekする。読める行がある限り継続する
                Data履歴.Tel(i).Text = st.ReadLine()    '，次の行を読み取る
                Dim tel_namae As String = Data履歴.Namae(i).Text
                i += 1  ' 次の行を読む
                If i > 20 Then
                    Exit Do
                End If
            Loop
            st.Close()  ' Close する

        Catch ex As Exception
            ' Any read failure, a missing file included, creates an empty file at that path. If
            ' the file existed, File.Create cuts it to zero length.
            CreateTxtFile(TelFileName)

        End Try

        Try
            Dim st As System.IO.StreamReader =
                    New System.IO.StreamReader(NamaeFileName,
                                               System.Text.Encoding.GetEncoding("shift_jis"))

            Dim i As Integer = 1
            Do While st.Peek() > -1     '最終行から次の行にPeekする。読める行がある限り継続する
                Data履歴.Tel_Namae(i).Text = st.ReadLine()    '，次の行を読み取る
                Dim telNamae As String = Data履歴.Tel_Namae(i).Text
                i += 1  ' 次の行を読む
                If i > 20 Then
                    Exit Do
                End If
            Loop
            st.Close()  ' Close する

        Catch ex As Exception
            CreateTxtFile(NamaeFileName)

        End Try

    End Sub
    '-------------------------------------------
    Sub CreateTxtFile(File_Name)

        ' Creates or truncates the file and releases its handle at once. The Finally block closes
        ' the stream even if creation throws, and the exception still reaches the caller.
        Try
            ' ファイルストリームを作成
            hStream = System.IO.File.Create(File_Name)
        Finally
            ' ファイルストリームを閉じる
            If hStream IsNot Nothing Then hStream.Close()
            ' ファイルストリームを破棄
            If hStream IsNot Nothing Then hStream.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites both history files as twenty trimmed lines each, in slot order.
    ''' </summary>
    Public Sub 電話履歴保存()

        Dim sw As System.IO.StreamWriter

        Dim TelFileName As String
        Dim NamaeFileName As String

        TelFileName = SetteiDir & "Tel.dat"
        NamaeFileName = SetteiDir & "TelNamae.dat"

        Try
            ' 設定フォルダを作成する
            Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception
            ' 作成に失敗したとき
        End Try
        ' The writers below open in append mode. Deleting first keeps each save from adding twenty
        ' more lines, since the loader reads only the first twenty.
        Try
            System.IO.File.Delete(TelFileName)
            System.IO.File.Delete(NamaeFileName)

        Catch ex As Exception

        End Try

        Try
            sw = New System.IO.StreamWriter(TelFileName, True, System.Text.Encoding.GetEncoding("shift_jis"))
            For j = 1 To 20
                sw.WriteLine(Trim(Data履歴.Tel(j).Text))
                Dim w As String = Data履歴.Tel(j).Text
            Next

            ' Close the file.
            sw.Close()

        Catch ex As Exception
            ' Errors are reported and checked, and the second file is still written.
            SendMEssageToAttention("電話履歴保存 Kouho ■　" & ex.Message)
            ChkErrMess(ex.Message)

        End Try
        Try
            sw = New System.IO.StreamWriter(NamaeFileName, True, System.Text.Encoding.GetEncoding("shift_jis"))
            For j = 1 To 20

                sw.WriteLine(Trim(Data履歴.Tel_Namae(j).Text))
                Dim e As String = Data履歴.Tel_Namae(j).Text
            Next

            ' Close the file.
            sw.Close()

        Catch ex As Exception
            SendMEssageToAttention("電話履歴保存 Tel ■　" & ex.Message)
            ChkErrMess(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Puts a number at the top of the phone history unless slot 1 already contains it. Slots 1 to
    ''' 19 move down, the old slot 20 is dropped, and both files are saved.
    ''' </summary>
    Public Sub 電話履歴更新(telnum As String, Tel_Namae As String)
        Dim j As Integer
        Dim Rese As String

        Rese = Data履歴.Tel(1).Text

        ' Only slot 1 is checked, and by substring. With "0312345678" in slot 1, the number "1234"
        ' counts as present. An empty telnum also exits when slot 1 is non-empty. A number already
        ' in slot 2 or lower is added again at the top.
        If InStr(Data履歴.Tel(1).Text, telnum) <> 0 Then
            'すでに存在する
            Exit Sub
        End If

        For j = 19 To 1 Step -1
            Data履歴.Tel(j + 1).Text = Data履歴.Tel(j).Text
            Data履歴.Tel_Namae(j + 1).Text = Data履歴.Tel_Namae(j).Text
        Next

        Data履歴.Tel(1).Text = telnum
        Data履歴.Tel_Namae(1).Text = Tel_Namae

        電話履歴保存()

    End Sub


    ''' <summary>
    ''' Loads up to twenty lines of Rireki.dat into the Namae slots after resetting their text and
    ''' colors. Each line's value and slot index go to レジ済判定.
    ''' </summary>
    Public Sub 履歴呼出()

        Dim FileName As String
        FileName = SetteiDir & "Rireki.dat"
        Dim j As Integer
        Dim di As System.IO.DirectoryInfo
        Try
            ' 設定フォルダを作成する
            di = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception
            ' 作成に失敗したとき
        End Try

        For j = 1 To 20
            Data履歴.Namae(j).Text = ""
            Data履歴.Namae(j).BackColor = Data履歴.BackColor
            Data履歴.Namae(j).ForeColor = Color.Black
        Next
        Try
            Dim st As System.IO.StreamReader =
             New System.IO.StreamReader(FileName,
                                        System.Text.Encoding.GetEncoding("shift_jis"))
            j = 1
            Do While st.Peek() > -1     '最終行から次の行にPeekする。読める行がある限り継続する
                Data履歴.Namae(j).Text = st.ReadLine()    '，次の行を読み取る
                Dim Namae As String = Data履歴.Namae(j).Text
                ' Val reads the leading number of the line. For example, "123 name" gives 123, and
                ' a line with no leading digits gives 0.
                Call レジ済判定(Val(Namae), j)
                j += 1
                If j > 20 Then
                    Exit Do
                End If
            Loop
            st.Close()  ' Close する

        Catch ex As Exception
            ' A failed read shows a message and then creates an empty file at that path, as the
            ' phone-history loader does.
            Message_Show("履歴呼出 ■　" & ex.Message)
            CreateTxtFile(FileName)

        End Try


    End Sub

End Module
