Partial Module Module1
    ''' <summary>
    ''' Searches the five mail columns for the term as a substring. The grid's row count then picks
    ''' the next view: one row opens that customer, none shows a notice and the normal view, and
    ''' several open the list through data顧客Max.
    ''' </summary>
    Public Sub メール検索(Namae As String)
        Dim sqlstr As String
        ' Single quotes are doubled so the term stays inside the N'' literals. For example, O'Neil
        ' becomes O''Neil. A % or _ in the term still acts as a LIKE wildcard.
        Dim Key As String = Replace(Namae, "'", "''")
        If MaxNum = 200 Then
            ' When MaxNum equals 200, only rows with 番号 below 201 can match. Any other MaxNum
            ' value searches every row.
            sqlstr = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,メール2,メール3,メール4,メール5," _
            + "誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 WHERE " _
            + "(メール1 LIKE N'%" & Key & "%' or メール2 LIKE N'%" & Key & "%' or メール3 LIKE N'%" & Key & "%' or メール4 LIKE N'%" & Key & "%' or メール5 LIKE N'%" & Key & "%') " _
            + "and (番号 < 201)ORDER BY 番号"
        Else
            sqlstr = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,メール2,メール3,メール4,メール5," _
                + "誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 WHERE " _
                + "(メール1 LIKE N'%" & Key & "%' or メール2 LIKE N'%" & Key & "%' or メール3 LIKE N'%" & Key & "%' or メール4 LIKE N'%" & Key & "%' or メール5 LIKE N'%" & Key & "%')" _
                + "ORDER BY 番号"
        End If
        ' SrchSQLdata顧客 loops until the query fills, so control returns here only after Data顧客.DGV
        ' holds the result.
        SrchSQLdata顧客(sqlstr)
        ' DoEvents lets the grid take in the new data source before its rows are counted below.
        My.Application.DoEvents()

        Dim Row_Cnt As Integer = CInt(Data顧客.DGV.Rows.Count.ToString)
        If Row_Cnt = 1 Then
            ' The value in column index 1 of the only row is put into No before data顧客Normal runs.
            Data顧客.No.Text = CStr(Data顧客.DGV(1, 0).Value)
            data顧客Normal(True)
        ElseIf Row_Cnt = 0 Then
            ' The notice shows the term as typed, not the quote-doubled Key.
            SendMEssageToAttention("■ " & Namae & "　に該当がありませんでした。■")
            data顧客Normal(True)
        Else
            data顧客Max()
        End If

    End Sub

    ''' <summary>
    ''' City has no declared type, so it arrives as Object and Replace converts it to a string. The
    ''' flow matches メール検索, but the substring match is on 住所1 and only メール1 of the mail columns is
    ''' selected.
    ''' </summary>
    Public Sub 市町村検索(City)

        Dim sqlstr As String
        Dim Key As String = Replace(City, "'", "''")
        If MaxNum = 200 Then
            sqlstr = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 WHERE ((住所1 LIKE N'%" + Key + "%') and (番号 < 201)) ORDER BY 番号"
        Else
            sqlstr = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 WHERE 住所1 LIKE N'%" + Key + "%' ORDER BY 番号"
        End If
        SrchSQLdata顧客(sqlstr)
        My.Application.DoEvents()
        Dim Row_Cnt As Integer = CInt(Data顧客.DGV.Rows.Count.ToString)
        If Row_Cnt = 1 Then
            Data顧客.No.Text = CStr(Data顧客.DGV(1, 0).Value)
            data顧客Normal(True)
        ElseIf Row_Cnt = 0 Then
            SendMEssageToAttention("■ " + City + "　に該当がありませんでした。■")
            data顧客Normal(True)
        Else
            data顧客Max()
        End If

    End Sub

    ''' <summary>
    ''' Same flow as 市町村検索, except the substring match is on 住所2.
    ''' </summary>
    Public Sub 番地検索(City)
        Dim sqlstr As String
        Dim Key As String = Replace(City, "'", "''")
        If MaxNum = 200 Then
            sqlstr = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 WHERE ((住所2 LIKE N'%" + Key + "%') and (番号 < 201)) ORDER BY 番号"
        Else
            sqlstr = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 WHERE 住所2 LIKE N'%" + Key + "%' ORDER BY 番号"
        End If

        SrchSQLdata顧客(sqlstr)
        My.Application.DoEvents()
        Dim Row_Cnt As Integer = CInt(Data顧客.DGV.Rows.Count.ToString)
        If Row_Cnt = 1 Then
            Data顧客.No.Text = CStr(Data顧客.DGV(1, 0).Value)
            data顧客Normal(True)
        ElseIf Row_Cnt = 0 Then
            SendMEssageToAttention("■ " + City + "　に該当がありませんでした。■")
            data顧客Normal(True)
        Else
            data顧客Max()
        End If

    End Sub
    ''' <summary>
    ''' Same flow as the other customer searches, with a substring match on 郵便番号. For example, "123"
    ''' matches any code that contains those three digits anywhere.
    ''' </summary>
    Public Sub 郵便検索(Namae As String)
        Dim sqlstr As String
        Dim Key As String = Replace(Namae, "'", "''")
        If MaxNum = 200 Then
            sqlstr = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 WHERE ((郵便番号 LIKE N'%" & Key & "%') and (番号 < 201)) ORDER BY 番号"
        Else
            sqlstr = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 WHERE 郵便番号 LIKE N'%" & Key & "%' ORDER BY 番号"
        End If
        SrchSQLdata顧客(sqlstr)
        My.Application.DoEvents()
        Dim Row_Cnt As Integer = CInt(Data顧客.DGV.Rows.Count.ToString)
        If Row_Cnt = 1 Then
            Data顧客.No.Text = CStr(Data顧客.DGV(1, 0).Value)
            data顧客Normal(True)
        ElseIf Row_Cnt = 0 Then
            SendMEssageToAttention("■ " & Namae & "　に該当がありませんでした。■")
            data顧客Normal(True)
        Else
            data顧客Max()
        End If

    End Sub
    ''' <summary>
    ''' Shows the rows whose 名前 is empty and reuses the first one's number for a new entry, marked
    ''' with a trailing "*". When no such row exists, SetnewNum inserts a fresh one.
    ''' </summary>
    Public Sub 未使用顧客データ検索()
        Dim i As Integer
        Dim [Cstr] As String
        Cursor.Current = Cursors.WaitCursor
        i = 1
        [Cstr] = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 WHERE 名前 = '' ORDER BY 番号"
        ' Rows are loaded into inp顧客.DGV from the 顧客データ database, and the form is shown
        ' afterwards.
        SrchSQLinp顧客("顧客データ", [Cstr])

        inp顧客.Show()
        My.Application.DoEvents()
        Try
            ' An empty grid makes DGV(0, 0) throw. The Catch then leaves No empty, which sends
            ' control to SetnewNum below.
            inp顧客.No.Text = inp顧客.DGV(0, 0).Value.ToString & "*"
        Catch ex As Exception
            inp顧客.No.Text = ""
        End Try
        inp顧客.DGV.Visible = True
        ' Val reads only the leading digits, so "12*" gives 12 and "" gives 0.
        Dim NumWk As Double = Val(inp顧客.No.Text())
        If NumWk = 0 Then
            Call SetnewNum()
        Else
            i = Val(inp顧客.No.Text())
        End If

        ' The grid is cleared once No holds the chosen number.
        inp顧客.DGV.DataSource = Nothing
        inp顧客.DGV.Visible = True
        My.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Opens its own connection to 顧客データ and retries the Open with no limit, showing each error
    ''' first. The new number is the table's row count plus one. For example, 57 rows give 番号 58.
    ''' </summary>
    Public Sub SetnewNum()
        Dim secondCn As New SqlClient.SqlConnection
        Dim secondCm As New SqlClient.SqlCommand
        Dim num As Integer = 1
        secondCn.ConnectionString = SQL_FN_Dir & "顧客データ" & SQL_FN_Ext
SecondOpne:
        Try
            secondCn.Open()
        Catch ex As Exception
            Call Message_Show(ex.Message)
            Call ChkErrMess(ex.Message)
            Call ChkSql()
            My.Application.DoEvents()
            GoTo SecondOpne
        End Try
        secondCm.Connection = secondCn
        secondCm.CommandText = "SELECT COUNT(*) FROM T_顧客情報"
        num = CInt(secondCm.ExecuteScalar)
        num = num + 1
        ' Str puts a leading space before a positive number, and Trim removes it before the value
        ' is quoted.
        secondCm.CommandText = "INSERT INTO T_顧客情報 (番号) VALUES('" & Trim(Str(num)) & "')"
        Try
            ' A failed insert is swallowed, and No still receives the number.
            secondCm.ExecuteScalar()
        Catch ex As Exception
        End Try

        inp顧客.No.Text = Trim(Str(num)) & "*"

        ' Restores the wait cursor that 未使用顧客データ検索 set before calling here.
        Cursor.Current = Cursors.Default
        secondCn.Close()
        secondCn.Dispose()
    End Sub
    '***********************************************************************************
    '
    '   商品関連の処理
    '
    '***********************************************************************************
    Public Sub 商品検索(Namae As String)
        ' A single match is booked as a sale at once. No match or several matches leave the choice
        ' to the user.
        Dim sqlstr As String

        Data商品.Cursor = Cursors.WaitCursor
        My.Application.DoEvents()

        ' vbNarrow turns full-width digits and letters into half-width ones, so Val and the LIKE
        ' patterns see the plain characters.
        Namae = StrConv(Namae, vbNarrow)
        Dim Key As String = Replace(Namae, "'", "''")
        ' Val gives a Double and the comparison gives a Boolean. And works on their integer
        ' values, so the test holds only for a nonzero leading number in text longer than 8
        ' characters. For example, a 13-digit code searches コード, while "123" or a name searches
        ' 商品名.
        If Val(Namae) And Len(Namae) > 8 Then
            sqlstr = "SELECT DISTINCT 番号,商品名,売価 FROM Goods WHERE コード LIKE N'%" & Key & "%' ORDER BY 番号"
        Else
            sqlstr = "SELECT DISTINCT 番号,商品名,売価 FROM Goods WHERE 商品名 LIKE N'%" & Key & "%' ORDER BY 番号"
        End If
        SrchSQLdata商品(sqlstr)
        ' Column 1 of the grid is 商品名, following the SELECT order 番号, 商品名, 売価.
        Select Case Data商品.DGV.Rows.Count
            Case 0
                Call SendMEssageToAttention("商品候補が見つかりません。")
                Call 商品データ表示()
                Data商品.DGV.Visible = False
            Case 1
                '販売されたと考える
                Call 商品販売(CStr(Data商品.DGV(1, 0).Value))
                Data商品.DGV.Visible = False
                My.Application.DoEvents()
                Call 商品データ保存()
                Call 商品データ表示()
            Case Else
                Data商品.DGV.Visible = True
        End Select

        Data商品.Cursor = Cursors.Default
        My.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Reads one product's counts and prices by name, then writes stock minus one and sold plus
    ''' one. It records the sale at the top of the history, adds 売価 to the current register line and
    ''' saves the register.
    ''' </summary>
    Public Sub 商品販売(商品 As String)
        Dim Num As Integer
        Dim sin As Integer
        Dim Gankabukka As Integer
        Dim Baikabukka As Integer
        Dim GankaGoukei As Integer
        Dim BaikaGoukei As Integer
        Dim row As Integer
        Dim sqlstr As String
        Data商品.Cursor = Cursors.WaitCursor
        My.Application.DoEvents()
        Dim c As New SqlClient.SqlConnection
        Dim m As New SqlClient.SqlCommand
        c.ConnectionString = SQL_FN_Dir & "STOCK" & SQL_FN_Ext
' Open is retried with no limit. Each failure is shown and passed to ChkErrMess and ChkSql first.
COpne:
        Try
            c.Open()
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message)
            Call ChkSql()
            My.Application.DoEvents()
            GoTo COpne
        End Try
        m.Connection = c
        ' A Nothing name becomes "", so the parameter always carries a value.
        m.Parameters.AddWithValue("@name", If(商品, ""))
        '在庫数
        m.CommandText = "SELECT 在庫数 FROM Goods WHERE 商品名 =@name"
        ' When no product has this name, ExecuteScalar returns Nothing and CInt turns it into 0.
        ' The four reads then give zero stock, sales and prices.
        Num = CInt(m.ExecuteScalar)
        '販売数
        m.CommandText = "SELECT 販売数 FROM Goods WHERE 商品名 =@name"
        sin = CInt(m.ExecuteScalar)
        '原価
        m.CommandText = "SELECT 原価 FROM Goods WHERE 商品名 =@name"
        Gankabukka = CInt(m.ExecuteScalar)
        '売価
        m.CommandText = "SELECT 売価 FROM Goods WHERE 商品名 =@name"
        Baikabukka = CInt(m.ExecuteScalar)

        ' For example, stock 5 and sold 2 are written back as 4 and 3.
        Num = Num - 1
        sin = sin + 1
        GankaGoukei = Gankabukka * Num
        BaikaGoukei = Baikabukka * sin
        Try
            sqlstr = "set 在庫数 = " & Trim(Str(Num)) & " , "
            sqlstr = sqlstr & "販売数 = " & Trim(Str(sin))
            m.CommandText = "update Goods " & sqlstr & " WHERE 商品名 =@name"
            ' An update error is shown, and the register is still updated after it.
            row = m.ExecuteNonQuery
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message)
        End Try

        ' Shifts history slots 1–19 down by one, so slot 1 can take this sale.
        data商品Inc()

        Data商品.s_date(1).Text = Now.ToString("yyyy/MM/dd")
        Data商品.sina(1).Text = 商品

        Data商品.Cursor = Cursors.Default
        My.Application.DoEvents()
        c.Close()
        c.Dispose()
        ' Val drops the trailing "*" from the customer number, so "12*" is passed as "12".
        Call レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), 0)
        ' 商品販売番号 chooses which 金額 box gets the price. Its text is read with Val, so empty text
        ' adds to 0.
        inpレジ.金額(Val(inpレジ.商品販売番号.Text)).Text = Val(inpレジ.金額(Val(inpレジ.商品販売番号.Text)).Text) + Baikabukka
        Call 合計計算()

        Call レジ保存("0")
    End Sub
    ''' <summary>
    ''' Reverses one sale of the product named in 商品1. It writes stock plus one and sold minus one,
    ''' removes the top history entry and subtracts 売価 from the same register line 商品販売 added to.
    ''' </summary>
    Public Sub 商品販売削除()
        Dim Num As Integer
        Dim sin As Integer
        Dim Gankabukka As Integer
        Dim Baikabukka As Integer
        Dim row As Integer
        Dim sqlstr As String
        Data商品.Cursor = Cursors.WaitCursor
        My.Application.DoEvents()
        Dim c As New SqlClient.SqlConnection
        Dim m As New SqlClient.SqlCommand
        c.ConnectionString = SQL_FN_Dir & "STOCK" & SQL_FN_Ext
COpne:
        Try
            c.Open()
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message)
            Call ChkSql()
            My.Application.DoEvents()
            GoTo COpne
        End Try

        m.Connection = c
        m.Parameters.AddWithValue("@name", Data商品.商品1.Text)

        '在庫数
        m.CommandText = "select 在庫数 FROM Goods WHERE 商品名 =@name"
        Num = CInt(m.ExecuteScalar)
        '販売数
        m.CommandText = "SELECT 販売数 FROM Goods WHERE 商品名 =@name"
        sin = CInt(m.ExecuteScalar)
        '原価
        m.CommandText = "SELECT 原価 FROM Goods WHERE 商品名 =@name"
        Gankabukka = CInt(m.ExecuteScalar)
        '売価
        m.CommandText = "SELECT 売価 FROM Goods WHERE 商品名 =@name"
        Baikabukka = CInt(m.ExecuteScalar)

        Num = Num + 1
        sin = sin - 1

        Try
            sqlstr = "set 在庫数 = " & Trim(Str(Num)) & " , "
            sqlstr = sqlstr & "販売数 = " & Trim(Str(sin))
            m.CommandText = "update Goods " & sqlstr & " WHERE 商品名= @name"
            row = m.ExecuteNonQuery
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message)
        End Try

        ' Shifts the history up by one, overwriting slot 1.
        data商品Dec()

        Data商品.Cursor = Cursors.Default
        My.Application.DoEvents()
        c.Close()
        c.Dispose()

        Call レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), 0)
        inpレジ.金額(Val(inpレジ.商品販売番号.Text)).Text = Val(inpレジ.金額(Val(inpレジ.商品販売番号.Text)).Text) - Baikabukka
        Call 合計計算()

        Call レジ保存("0")
    End Sub
    ''' <summary>
    ''' Books a purchase of 仕入個数 units of the product whose 番号 is in inp商品. The count is added to
    ''' both 在庫数 and 仕入数.
    ''' </summary>
    Public Sub 仕入_処理()
        Dim row As Integer
        Dim Num As Integer
        Dim siire As Integer
        Dim Gankabukka As Integer
        Dim Baikabukka As Integer
        Dim sqlstr As String
        Dim c As New SqlClient.SqlConnection
        Dim m As New SqlClient.SqlCommand
        c.ConnectionString = SQL_FN_Dir & "STOCK" & SQL_FN_Ext
COpne:
        Try
            c.Open()
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message)
            Call ChkSql()
            My.Application.DoEvents()
            GoTo COpne
        End Try

        m.Connection = c
        m.Parameters.AddWithValue("@no", inp商品.番号.Text)

        '在庫数
        m.CommandText = "SELECT 在庫数 FROM Goods WHERE 番号 =@no"
        Num = CInt(m.ExecuteScalar)
        '仕入数
        m.CommandText = "SELECT 仕入数 FROM Goods WHERE 番号 =@no "
        siire = CInt(m.ExecuteScalar)
        '原価
        m.CommandText = "SELECT 原価 FROM Goods WHERE 番号 =@no "
        Gankabukka = CInt(m.ExecuteScalar)
        '売価
        m.CommandText = "SELECT 売価 FROM Goods WHERE 番号 =@no "
        Baikabukka = CInt(m.ExecuteScalar)

        ' The text is converted implicitly in the addition, so it must read as a number. For
        ' example, stock 10 with 仕入個数 "6" gives 16.
        Num = Num + inp商品.仕入個数.Text
        siire = siire + inp商品.仕入個数.Text

        Try
            sqlstr = "set 在庫数 = " & Trim(Str(Num)) & " , "
            sqlstr = sqlstr & "仕入数 = " & Trim(Str(siire))
            m.CommandText = "update Goods " & sqlstr & " where 番号= @no"
            row = m.ExecuteNonQuery
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message)
        End Try

        My.Application.DoEvents()
        c.Close()
        c.Dispose()

    End Sub
    ''' <summary>
    ''' Books business use. 業務個数 is taken from 在庫数 and added to 業務使用 for the product with this 番号.
    ''' </summary>
    Public Sub 業務_処理()
        Dim row As Integer
        Dim Num As Integer
        Dim sin As Integer
        Dim Gankabukka As Integer
        Dim sqlstr As String
        Dim c As New SqlClient.SqlConnection
        Dim m As New SqlClient.SqlCommand
        c.ConnectionString = SQL_FN_Dir & "STOCK" & SQL_FN_Ext
COpne:
        Try
            c.Open()
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message)
            Call ChkSql()
            My.Application.DoEvents()
            GoTo COpne
        End Try

        m.Connection = c
        m.Parameters.AddWithValue("@no", inp商品.番号.Text)

        '在庫数
        m.CommandText = "SELECT 在庫数 FROM Goods WHERE 番号 =@no"
        Num = CInt(m.ExecuteScalar)
        '業務使用
        m.CommandText = "SELECT 業務使用 FROM Goods WHERE 番号 =@no "
        sin = CInt(m.ExecuteScalar)
        '原価
        m.CommandText = "SELECT 原価 FROM Goods WHERE 番号 =@no "
        Gankabukka = CInt(m.ExecuteScalar)

        ' Val reads non-numeric text as 0, which leaves both counts unchanged.
        Num = Num - Val(inp商品.業務個数.Text)
        sin = sin + Val(inp商品.業務個数.Text)

        ' The new values are written as quoted literals, and the server converts them to the
        ' column types.
        sqlstr = "set 在庫数 = '" & Trim(Str(Num)) & "' , "
        sqlstr = sqlstr & "業務使用 = '" & Trim(Str(sin)) & "'"
        m.CommandText = "update Goods " & sqlstr & " where 番号= @no"
        Try
            row = m.ExecuteNonQuery
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message)
        End Try
        My.Application.DoEvents()
        c.Close()
        c.Dispose()

    End Sub
    ''' <summary>
    ''' Copies from slot 19 down to slot 1, so each value moves before it is overwritten. The old
    ''' slot 20 is lost, and slot 1 keeps its text until the caller replaces it.
    ''' </summary>
    Public Sub data商品Inc()
        For Idx As Integer = 19 To 1 Step (-1)
            Data商品.s_date(Idx + 1).Text = Data商品.s_date(Idx).Text
            Data商品.sina(Idx + 1).Text = Data商品.sina(Idx).Text
            My.Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Copies upward, from 2→1 through 20→19, and then blanks slot 20. Clearing slot 20 on every
    ''' pass has the same result as clearing it once.
    ''' </summary>
    Public Sub data商品Dec()
        For Idx As Integer = 1 To 19
            Data商品.s_date(Idx).Text = Data商品.s_date(Idx + 1).Text
            Data商品.sina(Idx).Text = Data商品.sina(Idx + 1).Text
            Data商品.s_date(20).Text = ""
            Data商品.sina(20).Text = ""
            My.Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Looks up a postal code in T_Zip. One match fills 市町村 with columns 1–3, each trimmed and
    ''' joined with single spaces. Several matches ask the user to pick one from the list.
    ''' </summary>
    Public Sub 地名表示(Zip As String)
        Dim [Cstr] As String
        Dim Row_Cnt As Integer
        Dim Key As String = Replace(Zip, "'", "''")

        inp顧客.DGV.Visible = True

        [Cstr] = "SELECT * FROM T_Zip WHERE 番号 like N'%" & Key & "%' ORDER BY 番号"
        SrchSQLinp顧客("郵便番号", [Cstr])

        Row_Cnt = CInt(inp顧客.DGV.Rows.Count.ToString)
        My.Application.DoEvents()

        If Row_Cnt > 1 Then
            inp顧客.SSlbl.Text = "一覧から住所を選択してください。"
        ElseIf Row_Cnt = 1 Then
            inp顧客.市町村.Text = Trim(inp顧客.DGV(1, 0).Value.ToString) _
                & " " & Trim(inp顧客.DGV(2, 0).Value.ToString) _
                & " " & Trim(inp顧客.DGV(3, 0).Value.ToString)
        ElseIf Row_Cnt = 0 Then
            ' When no code matches, the term is tried as a substring of 県, 市 or 町. UNION merges
            ' the three results and drops duplicate rows.
            [Cstr] = "(SELECT * FROM T_Zip WHERE 県 like N'%" & Key & "%') UNION " _
             & "(SELECT * FROM T_Zip WHERE 市 like N'%" & Key & "%') UNION " _
             & "(SELECT * FROM T_Zip WHERE 町 like N'%" & Key & "%')"
            SrchSQLinp顧客("郵便番号", [Cstr])
            Row_Cnt = CInt(inp顧客.DGV.Rows.Count.ToString)
            ' The pick prompt is set whatever the second count is, even when it is zero.
            inp顧客.SSlbl.Text = "一覧から住所を選択してください。"
        End If

    End Sub

End Module
