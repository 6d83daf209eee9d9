' Two routines of the shared module: one saves the per-item treatment times to a settings file,
' the other builds one month's summary grid from its own SQL Server database file. 施術時間保存
' recreates the file and writes one line per accounting item. 総計表示 checks that the month's .mdf
' exists and clears both grids on 会計. It then reads Tbl1 record by record, summing each Kingaku
' column into DGV2, and derives counts, averages and percentages. Finally it aligns the column
' widths and left edge of DGV2 with DGV, while a progress dialog and wait cursor show that work is
' under way.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Threading
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Math
Imports System.Windows.Forms
Imports System
Imports System.Management
Imports Microsoft.SqlServer.Management.Smo
Imports System.Deployment.Application

Partial Module Module1

    '          Module1.sub



    '施術時間保存 ＊I
    Public Sub 施術時間保存()
        Dim temp As String
        Dim sw As StreamWriter                                              ''書き込み用ストリームの宣言

        Dim DirInfo As System.IO.DirectoryInfo

        temp = SetteiDir + "Sezyutuzikan.dat"

        Try
            ' CreateDirectory returns the existing folder if it is already there, and any failure
            ' is swallowed so that the write below reports the error instead.
            DirInfo = System.IO.Directory.CreateDirectory(SetteiDir)        ''重複してもエラーにならない
        Catch ex As Exception
        End Try


        Try
            ' The writer below opens in append mode, so without this delete each save would add
            ' its lines after the old ones.
            System.IO.File.Delete(temp)                                     ''重複してもエラーにならない
        Catch ex As Exception
        End Try

        Try
            ' Written as Shift-JIS, the encoding 施術時間呼出 reads it with.
            sw = New StreamWriter(temp, True, Encoding.GetEncoding("shift_jis"))

            ' Items 1 to KaikeiKoumokuMax go one per line in index order, and index 0 is not
            ' written.
            For h = 1 To KaikeiKoumokuMax
                sw.WriteLine(ReziSezyutuZikan(h))                           ''ファイルに書き込み
                temp = ReziSezyutuZikan(h)
            Next h
            sw.Close()                                                      ''閉じる

        Catch ex As Exception
            ' On failure the error is shown and also passed to ChkErrMess.
            Message_Show("施術時間保存 ■　" + ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub




    '総計表示 ＊I
    Public Sub 総計表示()                                                      ''i:実行ボタン
        Dim cn As SqlConnection
        Dim cm As SqlCommand
        Dim cur As String

        cur = JurnalDir + FileN + ".mdf"

        ' If the month file is missing, 会計 is re-enabled and the routine returns before any grid
        ' or dialog is touched.
        If System.IO.File.Exists(cur) Then '' 存在してる
        Else            'ファイルが無いとき
            Message_Show(FileN + "月度の 集計ファイルは存在しません。")
            会計.Enabled = True
            Exit Sub
        End If

        My.Application.DoEvents()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor    '' 砂時計

        DataMess.Show()                                             '' 作業中！Dialogの表示
        DataMess.Timer.Enabled = True
        DataMess.Mess1.Text = "月別会計データ準備中。"
        My.Application.DoEvents()


        cc = 会計.DGV.ColumnCount
        ' dgvColMax is the index of DGV's last column, while dgvRowMax is a row count and so one
        ' past the last row index.
        dgvColMax = 会計.DGV.ColumnCount - 1                        ''伝票のコラム数
        dgvRowMax = 会計.DGV.RowCount                               ''伝票の行数

        Dim i, j As Integer                                         ''
        Dim dgv_Col As Integer                                      '' TABLEのコラム数
        Dim dgv_Row As Integer                                      '' TABLEの行数
        Dim kin As Double                                           '' 項目の金額

        ' Zeroes item columns 1 to RetuMAx and the total column (dgvColMax - KingakuArea) of DGV2.
        For i = 0 To 会計.DGV2.RowCount - 1 'サマリーのクリアをする。
            For j = 1 To RetuMAx
                会計.DGV2(j, i Mod (dgvRowMax + 1)).Value = 0
            Next j
            会計.DGV2(dgvColMax - KingakuArea, i Mod (dgvRowMax)).Value = 0                 ''金額
        Next i

        For dgv_Row = 0 To dgvRowMax - 1                            ''伝票のデータクリア ＊I
            For dgv_Col = 0 To 会計.DGV.ColumnCount - 1             ''コラムの数だけ
                会計.DGV(dgv_Col, dgv_Row).Value = Nothing
                会計.DGV(dgv_Col, dgv_Row).Style.BackColor = Color.Ivory
            Next dgv_Col
        Next dgv_Row

        cn = New SqlConnection                                      '' 接続オブジェクトのインスタンス生成
        cm = New SqlCommand                                         '' コマンドオブジェクトのインスタンス生成

        ' The connection string wraps the month's file path, so each month is a separate database.
        cn.ConnectionString = SQL_FN_Dir + JurnalDir + FileN + SQL_FN_Ext
        Try
            cn.Open()                                                   '' DB接続
            cm.Connection = cn

            ToolTipText = ""

            '' データベース内のレコード件数を数える

            cm.CommandText = "SELECT count(*) FROM Tbl1"
            Gyou_Saidai = cm.ExecuteScalar()                                                '' 総行数

            会計.Page_Max.Text = Gyou_Saidai / dgvRowMax

            ' Rounds the page count up when the rows don't fill the last page: 45 rows at 20 per
            ' page give 2.25, then Int(3.25) = 3.
            If 会計.Page_Max.Text Mod 1 = 0 Then
            Else
                会計.Page_Max.Text = Int(会計.Page_Max.Text + 1)                            ''「端数」を切り捨て + 1
            End If

            My.Application.DoEvents()

            ' Page 2 with 20 rows per page gives 20 to 40, and page 1 is trimmed to 0 to 19.
            StNum = Val(会計.Page.Text - 1) * dgvRowMax                                     '' 開始番号
            EdNum = Val(会計.Page.Text - 1) * dgvRowMax + dgvRowMax                         '' 終了番号

            If 会計.Page.Text = "1" Then
                EdNum = EdNum - 1
            End If

            会計.Visible = False

            ' Records are fetched by 番号 = n + 1, so they are expected to be numbered consecutively
            ' from 1.
            For n = 0 To Gyou_Saidai - 1
                My.Application.DoEvents()

                If n + 1 > Gyou_Saidai Then
                    Exit For
                End If

                ' Row 0 of the total column accumulates every record's 合計金額.
                cm.CommandText = "SELECT 合計金額 FROM Tbl1 where 番号=" & (n + 1).ToString
                会計.DGV2(dgvColMax - KingakuArea, 0).Value += cm.ExecuteScalar()                 ''金額
                会計.Label_Width.Text = cm.ExecuteScalar.ToString

                For dgv_Col = 1 To RetuMAx
                    My.Application.DoEvents()
                    cm.CommandText = "SELECT Kingaku" & Trim(Str(dgv_Col)) & " FROM Tbl1 where 番号=" & (n + 1).ToString
                    ' A NULL cell becomes an empty string, which Val turns into 0, so it adds
                    ' nothing and is not counted.
                    kin = Val(Convert.ToString(cm.ExecuteScalar()))
                    会計.DGV2(dgv_Col, 0).Value += kin
                    ' Row 1 counts only the records where this item has a nonzero amount.
                    If kin <> 0 Then
                        会計.DGV2(dgv_Col, 1).Value += 1
                    End If
                Next

            Next n

            My.Application.DoEvents()
            For dgv_Col = 1 To RetuMAx
                My.Application.DoEvents()

                ' The average is truncated, so a sum of 5000 over 3 records gives 1666, and a zero
                ' in either value gives 0 instead of dividing by zero.
                If 会計.DGV2(dgv_Col, 0).Value = 0 Or 会計.DGV2(dgv_Col, 1).Value = 0 Then
                    会計.DGV2(dgv_Col, 2).Value = 0
                Else
                    会計.DGV2(dgv_Col, 2).Value = Int(会計.DGV2(dgv_Col, 0).Value / 会計.DGV2(dgv_Col, 1).Value)     ''平均
                End If

                ' Gives the item's share of the grand total as a truncated percentage: 1500 of
                ' 6000 gives 25.
                If 会計.DGV2(dgv_Col, 0).Value = 0 Or 会計.DGV2(dgvColMax - KingakuArea, 0).Value = 0 Then
                    会計.DGV2(dgv_Col, 3).Value = 0
                Else
                    会計.DGV2(dgv_Col, 3).Value = Int(会計.DGV2(dgv_Col, 0).Value / 会計.DGV2(dgvColMax - KingakuArea, 0).Value * 100)   ''比率
                End If
            Next

            会計.DGV2(dgvColMax - KingakuArea, 1).Value = Gyou_Saidai

            ' Gives the average total per record, which is 0 for an empty month.
            If Gyou_Saidai > 0 Then
                会計.DGV2(dgvColMax - KingakuArea, 2).Value = Int(会計.DGV2(dgvColMax - KingakuArea, 0).Value / Gyou_Saidai)
            Else
                会計.DGV2(dgvColMax - KingakuArea, 2).Value = 0
            End If
            My.Application.DoEvents()


            会計.DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

            会計.DGV2(0, 0).Value = "各項目の合計"
            会計.DGV2(0, 1).Value = "件数"
            会計.DGV2(0, 2).Value = "平均"
            会計.DGV2(0, 3).Value = "比率［％］"

            ' DGV2 is auto-sized first so that its item columns fit their sums. Those widths are
            ' copied into DGV's matching columns, which are offset by KingakuArea. Auto-size is
            ' then switched off and the widths are copied back, so both grids line up column for
            ' column.
            For dgv_Col = 0 To KingakuArea
                会計.DGV.Columns(dgv_Col).Width = ColWidthMax(dgv_Col) + 10
            Next

            My.Application.DoEvents()

            For dgv_Col = KingakuArea + 1 To dgvColMax - 3
                会計.DGV.Columns(dgv_Col).Width = 会計.DGV2.Columns(dgv_Col - KingakuArea).Width
            Next

            For dgv_Col = dgvColMax - 2 To dgvColMax - 1
                会計.DGV.Columns(dgv_Col).Width = ColWidthMax(dgv_Col) + 10
                会計.DGV2.Columns(dgv_Col - KingakuArea + 1).Width = ColWidthMax(dgv_Col) + 10
            Next

            会計.DGV.Columns(dgvColMax).Width = 会計.DGV2.Columns(dgvColMax - KingakuArea).Width

            会計.DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

            For dgv_Col = 1 To dgvColMax - KingakuArea
                会計.DGV2.Columns(dgv_Col).Width = 会計.DGV.Columns(dgv_Col + KingakuArea).Width
            Next

            My.Application.DoEvents()

            会計.DGV2.Left = 会計.DGV.Left
            ' Moves DGV2 right by the width of DGV's first five columns, less its own label
            ' column, so the label column ends where DGV's sixth column begins.
            For i = 0 To 4
                会計.DGV2.Left = 会計.DGV2.Left + 会計.DGV.Columns(i).Width
            Next
            会計.DGV2.Left = 会計.DGV2.Left - 会計.DGV2.Columns(0).Width
            会計.DGV2.AutoSize = True

            My.Application.DoEvents()

        Finally
            ' With no Catch, a database error still closes the connection and resets the cursor,
            ' then propagates to the caller.
            cn.Close()
            cn.Dispose()

            System.Windows.Forms.Cursor.Current = Cursors.Default
            DataMess.Mess1.Text = ""
            My.Application.DoEvents()
        End Try

        Exit Sub

    End Sub

End Module
