Imports System.Media
Imports Microsoft.SqlServer.Management.Smo
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Module Module1
    Public Sub 郵便番号表示(Chimei As String)
        Dim strSql    As String
        Dim Maxrows   As String
        ' Each single quote is doubled so a name such as O'Hara stays inside the N'...' literal;
        ' the text is then matched anywhere within either the 市 or the 町 column.
        Dim SafeChimei As String = Replace(Chimei, "'", "''")
        strSql = "SELECT * FROM T_Zip WHERE (市 like N'%" + SafeChimei + "%') or (町 like N'%" + SafeChimei + "%') " +
            " ORDER BY 番号"
        ' SrchSQLinp顧客 gets the query under the "郵便番号" key; the lines below then read the matches
        ' from inp顧客.DGV.
        SrchSQLinp顧客("郵便番号", strSql)
        My.Application.DoEvents()
        ' Maxrows is kept as text, and the comparisons below turn it back into a number, so "3"
        ' counts as more than 1.
        Maxrows = inp顧客.DGV.Rows.Count.ToString
        ' With several matches nothing is filled in and the rows stay in the grid.
        If Maxrows > 1 Then
        ElseIf Maxrows = 1 Then
            ' A single match fills the address from grid columns 1 to 3, joined by spaces, and the
            ' postal code from column 0, then sets inp顧客_番地_Focus to True.
            inp顧客.市町村.Text = Trim(inp顧客.DGV(1, 0).Value) + " " + Trim(inp顧客.DGV(2, 0).Value) + " " + Trim(inp顧客.DGV(3, 0).Value)
            inp顧客.Zip.Text = Trim(inp顧客.DGV(0, 0).Value)
            inp顧客_番地_Focus = True
        ElseIf Maxrows = 0 Then
            ' No match leaves 市町村 and Zip as they were and only shows the message.
            Dim intResult As Integer = MsgBox("該当がありません。条件を変えて検索してください。")
        End If
    End Sub
    ''' <summary>
    ''' Loads the customer whose number is in inp顧客.No into the input form, one ExecuteScalar per
    ''' column, on a connection built from the same 顧客データ connection string that 顧客データ更新 writes
    ''' through.
    ''' </summary>
    Public Sub Inp顧客データ表示()

        SrchUsbDrive()


        ' The limit applies only while MaxNum is exactly 200; then number 201 hides the start and
        ' message forms, reports the maximum and loads nothing.
        If Val(inp顧客.No.Text) > MaxNum And MaxNum = 200 Then
            Cover.Hide()
            Start.Hide()
            DataMess.Mess2.Text() = ""
            DataMess.Hide()
            Attention.Hide()
            SendMEssageToAttention("最大 " + MaxNum.ToString + " までです。")
            Exit Sub
        End If
        Dim sqlcon As New SqlConnection
        Dim sqlcmd As New SqlCommand

        sqlcon.ConnectionString = SQL_FN_Dir + "顧客データ" + SQL_FN_Ext
200:
        ' Open is retried with no limit: each failure shows the message, runs ChkSql and jumps
        ' back to the 200 label.
        Try
            sqlcon.Open()
        Catch ex As Exception
            ChkErrMess(ex.Message)
            Message_Show(ex.Message)
            ChkSql() : My.Application.DoEvents() : GoTo 200
        End Try

        ' If no row has the number, ExecuteScalar returns Nothing, and Convert.ToString turns
        ' that, like a NULL, into an empty string, so the form is cleared. Any exception ends the
        ' load silently and keeps the fields already set.
        Try
            sqlcmd.Connection = sqlcon

            ' Trim(Str(...)) drops the leading space that Str puts before a positive number, so
            ' number 12 gives "番号=12".
            sqlcmd.CommandText = "SELECT 名前 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            inp顧客.名前.Text = Convert.ToString(sqlcmd.ExecuteScalar)

            sqlcmd.CommandText = "SELECT なまえ FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            inp顧客.なまえ.Text = Convert.ToString(sqlcmd.ExecuteScalar)

            sqlcmd.CommandText = "SELECT 郵便番号 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            inp顧客.Zip.Text = Convert.ToString(sqlcmd.ExecuteScalar)

            Dim sqlcon_Zip As New SqlConnection
            Dim sqlcmd_Zip As New SqlCommand

            sqlcmd.CommandText = "SELECT 住所1 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            ' Both address parts are trimmed after loading, unlike the name fields.
            inp顧客.市町村.Text = Convert.ToString(sqlcmd.ExecuteScalar)
            inp顧客.市町村.Text = Trim(inp顧客.市町村.Text)

            sqlcmd.CommandText = "SELECT 住所2 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            inp顧客.番地.Text = Convert.ToString(sqlcmd.ExecuteScalar)
            inp顧客.番地.Text = Trim(inp顧客.番地.Text)

            sqlcmd.CommandText = "SELECT 電話1 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            ' A non-empty phone value is fetched a second time for the assignment; an empty or
            ' NULL one sets the box to "". The mail fields below follow the same pattern.
            If Convert.ToString(sqlcmd.ExecuteScalar) <> "" Then
                inp顧客.電話番号1.Text = sqlcmd.ExecuteScalar
            Else
                inp顧客.電話番号1.Text = ""
            End If


            sqlcmd.CommandText = "SELECT 電話2 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            If Convert.ToString(sqlcmd.ExecuteScalar) <> "" Then
                inp顧客.電話番号2.Text = sqlcmd.ExecuteScalar
            Else
                inp顧客.電話番号2.Text = ""
            End If


            sqlcmd.CommandText = "SELECT 電話3 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            If Convert.ToString(sqlcmd.ExecuteScalar) <> "" Then
                inp顧客.電話番号3.Text = sqlcmd.ExecuteScalar
            Else
                inp顧客.電話番号3.Text = ""
            End If

            sqlcmd.CommandText = "SELECT 電話4 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            If Convert.ToString(sqlcmd.ExecuteScalar) <> "" Then
                inp顧客.電話番号4.Text = sqlcmd.ExecuteScalar
            Else
                inp顧客.電話番号4.Text = ""
            End If

            sqlcmd.CommandText = "SELECT 電話5 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            If Convert.ToString(sqlcmd.ExecuteScalar) <> "" Then
                inp顧客.電話番号5.Text = sqlcmd.ExecuteScalar
            Else
                inp顧客.電話番号5.Text = ""
            End If

            sqlcmd.CommandText = "SELECT メール1 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            If Convert.ToString(sqlcmd.ExecuteScalar) <> "" Then
                inp顧客.メール1.Text = sqlcmd.ExecuteScalar
            Else
                inp顧客.メール1.Text = ""
            End If

            sqlcmd.CommandText = "SELECT メール2 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            If Convert.ToString(sqlcmd.ExecuteScalar) <> "" Then
                inp顧客.メール2.Text = sqlcmd.ExecuteScalar
            Else
                inp顧客.メール2.Text = ""
            End If

            sqlcmd.CommandText = "SELECT メール3 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            If Convert.ToString(sqlcmd.ExecuteScalar) <> "" Then
                inp顧客.メール3.Text = sqlcmd.ExecuteScalar
            Else
                inp顧客.メール3.Text = ""
            End If

            sqlcmd.CommandText = "SELECT メール4 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            If Convert.ToString(sqlcmd.ExecuteScalar) <> "" Then
                inp顧客.メール4.Text = sqlcmd.ExecuteScalar
            Else
                inp顧客.メール4.Text = ""
            End If

            sqlcmd.CommandText = "SELECT メール5 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            If Convert.ToString(sqlcmd.ExecuteScalar) <> "" Then
                inp顧客.メール5.Text = sqlcmd.ExecuteScalar
            Else
                inp顧客.メール5.Text = ""
            End If

            ' The birthday is kept as era, year, month and day in separate columns, and each is
            ' loaded as text.
            sqlcmd.CommandText = "SELECT 誕生日元号 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            inp顧客.元号.Text = Convert.ToString(sqlcmd.ExecuteScalar)

            Dim ShirusiWareki As String = ""
            Dim ShirusiWareki2V As String = ""
            Dim ShirusiWareki3V As String = ""

            sqlcmd.CommandText = "SELECT 誕生年 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            inp顧客.年.Text = Convert.ToString(sqlcmd.ExecuteScalar)

            sqlcmd.CommandText = "SELECT 誕生月 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            inp顧客.月.Text = Convert.ToString(sqlcmd.ExecuteScalar)

            sqlcmd.CommandText = "SELECT 誕生日 FROM T_顧客情報 where 番号=" + Trim(Str(inp顧客.No.Text))
            inp顧客.日.Text = Convert.ToString(sqlcmd.ExecuteScalar)

            sqlcon.Close()

        Catch ex As Exception

        End Try

    End Sub

End Module
