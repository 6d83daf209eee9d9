' Shows candidate values from a database table, chosen by the caller, in the grid of one of the
' input forms, matching the typed text anywhere in the value. The main routine first empties the
' target grid, then builds a query on that table and fills a DataSet. It passes the result table
' to the private binder, which applies the row-height helper before binding. A failed query is
' retried from the STR1 label while the shared RetryCount stays under three.
Partial Module Module1
    Sub DGV候補表示(ByVal TForm As String, ByVal DataT As String, ByVal Kouho As String)
        If TForm = "" Then Exit Sub
        Select Case TForm
            Case "inpカット", "Inpカット"
                Inpカット.DGV.Enabled = True
                Inpカット.DGV.DataSource = Nothing
                Inpカット.DGV.RowCount = 0
                Inpカット.DGV.ColumnCount = 0
            Case "inpパーマ"
                inpパーマ.DGV.Enabled = True
                inpパーマ.DGV.DataSource = Nothing
                inpパーマ.DGV.RowCount = 0
                inpパーマ.DGV.ColumnCount = 0
            Case "inpカラー"
                inpカラー.DGV.Enabled = True
                inpカラー.DGV.DataSource = Nothing
                inpカラー.DGV.RowCount = 0
                inpカラー.DGV.ColumnCount = 0
            Case ""
        End Select
        inpかな.Frm.Text = TForm
        カルテ.Cursor = Cursors.WaitCursor

        Dim SQLConnection1 As New SqlClient.SqlConnection()
        Dim SQlCommand1 As New SqlClient.SqlCommand()
        Dim SQLstr As String
        Dim SDA1 As SqlClient.SqlDataAdapter
        Dim DT1 As DataSet = New DataSet
        SQLConnection1.ConnectionString = SQL_FN_Dir & "Candidates" & SQL_FN_Ext
        Dim SKouho As String = ""
        Dim SFrm As String = frm候補.Obj.Text

        ' With no table name nothing is queried; the grid is left empty and only the cursor is
        ' restored.
        If Len(DataT) = 0 Then
            カルテ.Cursor = Cursors.Default
            Exit Sub
        End If
        ' A trailing nonzero digit is dropped from the table name, so "技術2" queries "技術". Val of a
        ' letter or of "0" is 0, so names ending that way are kept whole.
        If Val(DataT.Substring(Len(DataT) - 1)) <> 0 Then DataT = DataT.Substring(0, Len(DataT) - 1)

        ' Tables named for スタイル or 技術 return all columns, and 領収名 tables filter and sort on that
        ' column. Any other table returns only the distinct 候補 column.
        If (InStr(DataT, "スタイル") Or InStr(DataT, "技術")) Then
            '候補検索
            SQLstr = "SELECT DISTINCT " & "* FROM " & DataT
            SQLstr = SQLstr & " WHERE " & "候補 LIKE @Kouho"
            SQLstr = SQLstr & " ORDER BY 候補"
        Else
            If InStr(DataT, "領収名") Then
                SQLstr = "SELECT DISTINCT " & "* FROM " & DataT
                SQLstr = SQLstr & " WHERE " & "領収名 LIKE @Kouho"
                SQLstr = SQLstr & " ORDER BY 領収名"
            Else
                SQLstr = "SELECT DISTINCT 候補 FROM " & DataT
                SQLstr = SQLstr & " WHERE " & "候補 LIKE @Kouho"
                SQLstr = SQLstr & " ORDER BY 候補"
            End If
        End If

STR1:
        Try
            SDA1 = New System.Data.SqlClient.SqlDataAdapter(SQLstr, SQLConnection1.ConnectionString)
            ' The % on both sides makes LIKE match Kouho anywhere in the value, and an empty Kouho
            ' matches every row.
            SDA1.SelectCommand.Parameters.AddWithValue("@Kouho", "%" & Kouho & "%")
            SDA1.Fill(DT1, "TEST")
            ' A form name that no case matches still runs the query but binds nothing.
            Select Case TForm
                Case "inpカット", "Inpカット"
                    DGV候補バインド(Inpカット.DGV, DT1.Tables("TEST"))
                Case "inpパーマ"
                    DGV候補バインド(inpパーマ.DGV, DT1.Tables("TEST"))
                Case "inpカラー"
                    DGV候補バインド(inpカラー.DGV, DT1.Tables("TEST"))
                Case "Inp支出"
                    DGV候補バインド(Inp支出.DGV, DT1.Tables("TEST"))
            End Select
        Catch ex As SqlClient.SqlException
            If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
            End If
            Call ChkErrMess(ex.Message)
            ChkSql()
            RetryCount = RetryCount + 1
            ' A retry jumps back to rebuild the adapter; on the third failure the message is shown
            ' and the start screen's data-folder controls are revealed.
            If RetryCount < 3 Then GoTo STR1
            Call Message_Show(ex.Message)
            SQLConnection1.Dispose()
            Start.setData.Visible = True
            Start.SrchDataDir.Visible = True
            カルテ.Cursor = Cursors.Default
            Exit Sub
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            RetryCount = RetryCount + 1
            ' A general error that outlasts the retries falls through to the cleanup below without
            ' a message.
            If RetryCount < 3 Then GoTo STR1
        End Try
        Try
            カルテ.Cursor = Cursors.Default
            SQLConnection1.Close()
            SQLConnection1.Dispose()
        Catch ex As Exception

        End Try


    End Sub

    ' Mono's grid sizes its columns to the headers alone (and then shows no text) when it is bound
    ' while they size themselves or before it has a window: it gets its window first, and the
    ' sizing is off while it binds and on again after.
    Private Sub DGV候補バインド(DGV As DataGridView, Table As DataTable)
        Dim Window As IntPtr = DGV.Handle
        DGV行高(DGV)
        Dim Mode As DataGridViewAutoSizeColumnsMode = DGV.AutoSizeColumnsMode
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DGV.DataSource = Table
        DGV.AutoSizeColumnsMode = Mode
    End Sub

    ' Mono's grid draws no text in a row lower than its font (the input forms' 21-pixel rows hold
    ' a font 23 pixels high here).
    Sub DGV行高(DGV As DataGridView)
        ' Type.GetType finds Mono.Runtime only under Mono. There, a 21-pixel row with a 23-pixel
        ' font becomes Max(21, 23 + 4) = 27; other runtimes keep their height.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then DGV.RowTemplate.Height = Math.Max(DGV.RowTemplate.Height, DGV.DefaultCellStyle.Font.Height + 4)
    End Sub
End Module
