' Builds a four-row summary grid, DGV2, under the main grid DGV, and fills DGV from a SQL query
' against a journal database for the chosen year and month. Geppou summarises whatever DGV
' currently holds, so it gives meaningful figures only after DGV has been filled, for example by
' SrchSQLdata会計. It writes per-column totals, counts, averages and ratios into DGV2. It then
' copies column widths between the two grids and positions DGV2 so its figures sit under the
' matching DGV columns.
Partial Public Class 会計
    Inherits System.Windows.Forms.Form

    Sub Geppou()

        DataMess.Show()
        DataMess.Timer.Enabled = True
        DataMess.Mess2.Text = "月別会計データ　集計部計算中"
        Me.Refresh()


        Dim c As Integer = DGV.ColumnCount
        ' DGV2 column 0 holds the row labels. Source column j goes to DGV2 column j-2, so j=4
        ' lands in column 2, except j=36, which goes to column 1.
        DGV2.ColumnCount = c - 6
        DGV2.RowCount = 4

        DGV2.Item(0, 0).Value = "各項目の合計"
        DGV2.Item(0, 1).Value = "件数"
        DGV2.Item(0, 2).Value = "平均"
        DGV2.Item(0, 3).Value = "比率［％］"

        Dim goukei As Integer = 0
        Dim kensuu As Integer = 0


        '各項目の合計と計算
        For j As Integer = 4 To c - 2
            Debug.Print("j= " + j.ToString)
            For i As Integer = 0 To DGV.RowCount - 1
                If j = 34 Or j = 35 Or j = 37 Then Exit For
                Try
                    goukei += Val(DGV.Rows(i).Cells(j).Value)
                    ' A cell counts only when its value converts to True, that is, a nonzero
                    ' number. An unconvertible cell throws, the exception is swallowed, and the
                    ' cell is not counted.
                    If DGV.Rows(i).Cells(j).Value Then kensuu += 1

                Catch ex As Exception

                End Try
            Next

            If (j = 34 Or j = 35 Or j = 37) Then Continue For

            ' A zero is written explicitly rather than leaving the cell empty, so the average and
            ' ratio checks below compare against 0.
            If goukei <> 0 Then
                If j = 36 Then
                    DGV2.Rows(0).Cells(1).Value = goukei
                Else
                    Try
                        DGV2.Rows(0).Cells(j - 2).Value = goukei
                    Catch ex As Exception

                    End Try
                End If
            Else
                If j = 36 Then
                    DGV2.Rows(0).Cells(1).Value = 0
                Else
                    DGV2.Rows(0).Cells(j - 2).Value = 0
                End If

            End If
            If kensuu <> 0 Then
                If j = 36 Then
                    DGV2.Rows(1).Cells(1).Value = kensuu
                Else
                    DGV2.Rows(1).Cells(j - 2).Value = kensuu
                End If
            Else
                If j = 36 Then
                    DGV2.Rows(1).Cells(1).Value = 0
                Else
                    DGV2.Rows(1).Cells(j - 2).Value = 0
                End If
            End If
            ' Both accumulators are reset here so each column's figures start from zero.
            kensuu = 0
            goukei = 0

        Next

        'DGV2計算部　ここから
        Dim ccDGV As Integer = DGV.ColumnCount - 1
        Dim kensuuDGV As Integer = DGV.RowCount

        For i As Integer = 1 To DGV2.ColumnCount - 1

            Application.DoEvents()
            Debug.Print(DGV2.Item(i, 0).Value)
            ' The average truncates: a total of 1000 over a count of 3 gives 333.
            If (DGV2.Item(i, 0).Value = 0) Or (DGV2.Item(i, 1).Value = 0) Then
                DGV2.Item(i, 2).Value = 0
            Else
                Try
                    '平均の計算 
                    DGV2.Item(i, 2).Value = Int(DGV2.Item(i, 0).Value / DGV2.Item(i, 1).Value)
                Catch ex As Exception
                    DGV2.Item(i, 2).Value = 0
                End Try
            End If

            ' The ratio is taken against column 1, the total of source column 36. A total of 250
            ' against 1000 gives 25, and column 1 itself gives 100.
            If (DGV2.Item(i, 0).Value = 0) Or (DGV2.Item(1, 0).Value = 0) Then
                '比率の計算
                DGV2.Item(i, 3).Value = 0
            Else
                Try
                    '比率の計算
                    DGV2.Item(i, 3).Value = Int(DGV2.Item(i, 0).Value / DGV2.Item(1, 0).Value * 100)
                Catch ex As Exception
                    DGV2.Item(i, 3).Value = 0
                End Try
            End If

        Next

        ' rr is indexed by DGV column. It collects the widths to apply to both grids, with DGV2
        ' column i matching DGV column i+3.
        Dim rr(ccDGV) As Integer
        'DGV2表示設定(DGV貼り付け上で)

        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ' DGV2 is shown and auto-sized to its contents first, so its measured widths can be read
        ' back below.
        DGV2.Visible = True
        Application.DoEvents()

        For i As Integer = 0 To 3
            rr(i) = DGV.Columns(i).Width
        Next

        For i As Integer = c - 4 To c - 3
            rr(i) = DGV.Columns(i).Width
        Next
        rr(DGV.ColumnCount - 1) = DGV.Columns(DGV.ColumnCount - 1).Width

        For i As Integer = 1 To DGV2.ColumnCount - 2
            rr(i + 3) = DGV2.Columns(i).Width
        Next

        rr(DGV.ColumnCount - 2) = DGV2.Columns(DGV2.ColumnCount - 2).Width
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        For i As Integer = 0 To DGV.ColumnCount - 1
            DGV.Columns(i).Width = rr(i)
        Next
        For i As Integer = 1 To DGV2.ColumnCount - 1
            DGV2.Columns(i).Width = rr(i + 3)
        Next
        DGV.Columns(DGV.ColumnCount - 2).Width = rr(DGV.ColumnCount - 2)
        DGV2.Columns(DGV2.ColumnCount - 2).Width = rr(DGV.ColumnCount - 2)
        DGV.Columns(DGV.ColumnCount - 1).Width = rr(DGV.ColumnCount - 1)
        DGV2.Columns(DGV2.ColumnCount - 1).Width = rr(DGV.ColumnCount - 1)

        'DGV2位置調整
        DGV2.Left = DGV.Left
        ' DGV2's left edge becomes DGV.Left plus the first four DGV column widths, minus DGV2's
        ' label column. DGV2 column 1 therefore starts under DGV column 4.
        For i As Integer = 0 To 3
            DGV2.Left = DGV2.Left + rr(i)
        Next
        DGV2.Left = DGV2.Left - DGV2.Columns(0).Width

        Cursor.Current = Cursors.Default

        Dim dgvWidth As Integer = DGV.Width
        Dim formWidth As Integer = Me.Width
        Application.DoEvents()
        ' DGV2 sits 3 pixels below the bottom of DGV.
        DGV2.Top = DGV.Top + DGV.Height + 3
        Application.DoEvents()
        DataMess.Show()
        DataMess.Timer.Enabled = True
        DataMess.Mess2.Text = ""
        DataMess.Timer.Enabled = False
        DataMess.Hide()

        ' Hiding and reshowing the form redraws it with the new layout.
        Me.Hide()
        Me.Show()
    End Sub

    Sub SrchSQLdata会計(s_CMD As String)

        Dim da As System.Data.SqlClient.SqlDataAdapter
        Dim ds As New System.Data.DataSet

        Dim scn As New System.Data.SqlClient.SqlConnection
        Dim scm As New System.Data.SqlClient.SqlCommand
        Dim mySelectQuery As String

        Me.Width = MdiParentWidthMax
        Me.Height = MdiParentHeightMax
        Application.DoEvents()

        Cursor.Current = Cursors.WaitCursor
        ' The year and month form a subfolder path used for both the journal file check and the
        ' connection string.
        Dim shihanki As String = Nen.Text + "\" + Tuki.Text

        ' A missing journal database file is created before it is queried.
        If Not System.IO.File.Exists(JurnalDir + shihanki + ".mdf") Then
            ジャーナル作成(Nen.Text, Tuki.Text)
        End If

        '************************************************************************
        '       ジャーナルから該当期間内の領収書を表示する
        '*************************************************************************
        '指定したSQLサーバへの接続を確立	

        scn.Close()
        ' The adapter below builds its own connection from this string.
        scn.ConnectionString = SQL_FN_Dir + "Jurnal\" + shihanki + SQL_FN_Ext


        '読み込みたいデータを選択するSQL文
        mySelectQuery = s_CMD

        ' The loop has no retry limit. It repeats until the fill and binding succeed. Each failure
        ' is shown, prepended to the caution text, and handled by ChkErrMess and ChkSql before the
        ' next attempt.
        Do
            Try
                'SqlDataAdapter を作成
                da = New SqlClient.SqlDataAdapter(mySelectQuery, scn.ConnectionString)
                da.Fill(ds, "TEST")

                ' Clearing DataSource first makes the grid rebind to the freshly filled table.
                DGV.DataSource = Nothing
                DGV.DataSource = ds.Tables("TEST")
            Catch ex As Exception
                Message_Show(ex.Message)
                'メッセージを表示する
                frmCaution.Mess.Text = ex.Message + vbCrLf + vbCrLf + frmCaution.Mess.Text
                frmCaution.Show()
                ChkErrMess(ex.Message)     'コピー用DBが壊れているので、再度コピー
                ChkSql()     'コピー用DBが壊れているので、再度コピー
                frmCaution.Hide()
                Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop

        'DB、テーブル、すべて存在することが確認できたので、使用準備開始！！
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        scn.Close()
        scn.Dispose()
        ' da is always assigned when the loop exits, because leaving the loop requires a
        ' successful fill.
        da.Dispose()

    End Sub

End Class
