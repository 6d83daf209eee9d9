' Builds and previews a paged monthly accounting summary from a separate SQL Server database for
' each month, and handles the report menu buttons. 印刷用集計表示 opens the month's database and fills
' DGV_Goukei from Tbl1 twenty rows at a time. It measures column widths through Label_Width and
' calls PRNPreV once per page, then lines up the totals grid DGV2 under the same column widths and
' previews once more before restoring the screen layout. PRNPreV sends each preview through
' PrintPreviewDialog1 with PrintDocument1 and puts back the document's PrintController afterwards.
' The other handlers save printer choices to settings, disable the form while they switch grids,
' and call 集計表示, 集計表示改, 担当別印刷 or PrintForm.
Imports System.Drawing.Printing
Partial Public Class 会計
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the modal preview of PrintDocument1 at 500 by 500 pixels; 印刷用集計表示 calls it after
    ''' filling each page and again for the totals layout, and an exception from the dialog is shown
    ''' in a message box rather than ending the caller's page loop.
    ''' </summary>
    Private Sub PRNPreV()
        PictureBox1.Visible = False                 '元の画面になにか表示する
        With PrintPreviewDialog1                    'プレビュー画面表示 
            .Document = PrintDocument1              '文書の定義
            .ShowIcon = True
            .Width = 500                            '幅
            .Height = 500                           '高さ 本体Windows7で調整、なぜか本体XPでは大きく見える！？ 3/11
            .UseAntiAlias = True                    '文字をスムーズで表示
        End With
        ' Mono's preview leaves its own controller on the document; the one it had is put back.
        Dim pc As PrintController = PrintDocument1.PrintController
        Try
            PrintPreviewDialog1.ShowDialog(Me)      '印刷プレビューダイズログを開く Windows7で集計表のプレビュー表示がおかしい/とりあえずPrint頁25
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Runs whether or not the dialog threw, because the Catch above does not rethrow.
        PrintDocument1.PrintController = pc
    End Sub
    ''' <summary>
    ''' The chosen printer name goes into user settings and is saved at once, so it persists between
    ''' runs.
    ''' </summary>
    Private Sub PrnName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prnName.SelectedIndexChanged
        My.Settings.Syuukei_prn_Name = prnName.Text
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Same as the printer name, for the paper choice.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        My.Settings.Syuukei_prn_Paper = ComboBox1.Text
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Reads every record of the month's Tbl1 into DGV_Goukei page by page, previews each page,
    ''' then previews the totals grid DGV2 aligned under it and restores the grids, colours and
    ''' positions used on screen.
    ''' </summary>
    Sub 印刷用集計表示()
        ' Dir2 is year\month, so each month has its own database, used both for the file check and
        ' in the connection string.
        Dim Dir2 As String = Nen.Text & "\" & Tuki.Text                     'Dir2,月ごとのデータベースパス設定
        Dim i As Integer
        ToolStrip_Date.Text = Nen.Text & "年" & Tuki.Text & "月"
        ' Without the month's .mdf file the method returns at once, re-enabling the form as the
        ' normal path does at the end.
        If IO.File.Exists(JurnalDir & Dir2 & ".mdf") = False Then      '該当月のデータベースが無ければ終了
            Me.Enabled = True
            Return
        End If

        Dim ADmXY As Rectangle                      'モニターの解析度を取得してここへ
        ADmXY = Screen.PrimaryScreen.WorkingArea
        Me.Width = MdiParentWidthMax : Me.Height = MdiParentHeightMax  '解像度別のプログラムでの固定設定値を反映させる
        ' 20 rows per page and 38 columns: column 37 (y) holds the total, 36 and 35 hold Syutantou
        ' and the visit count, and the Kingaku columns start after KingakuArea.
        DGV_Goukei.RowCount = 20 : DGV_Goukei.ColumnCount = 38  '合計集計表の行数と列数設定 
        Dim n As Integer = 0                        '処理した行数を保存
        Dim Temp As String = ""
        Dim namber_max As Integer = 0               'データ読み込み記録数(最大）
        Dim DgDgRwCnt As Integer = DGV_Goukei.RowCount  '集計表（DGV_Goukei)の行数
        Dim namber As Integer = 0                   '読み込みを開始する数
        Dim namber_prn As Integer = 0               '読込み行数
        Dim namber_未案内 As Integer = 0
        Dim gy As Integer = DGV_Goukei.ColumnCount  '売上欄（列）数
        Dim y As Integer = DGV_Goukei.ColumnCount - 1   '合計欄（列）数
        Dim m As Integer = DGV_Goukei.RowCount      'DGV_Goukeiの行数
        ' w keeps the widest measured text per column in pixels, indexed like the 38 columns; all
        ' entries start at zero, so the first value measured sets each width.
        Dim w(y) As Integer, c As Integer          '列幅調整用
        Dim TrgDate As Date
        Dim Temp_氏名 As String
        DGV_Goukei.Visible = True : DGV.Visible = False '集計表の表示/非表示切り替え用
        My.Application.DoEvents()     '読込中displayそ画面にイベント発生
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor    '読込中...を表すために、マウスカーソルを砂時計に変更
        DataMess.Hide()
        DataMess.Timer.Enabled = True                         '読込中displayのタイマー動作開始
        DataMess.Mess2.Text = "月別会計データ 印刷準備中。"   '案内メッセージをセット


        My.Application.DoEvents()    '読込中displayそ画面にイベント発生

        Dim DBcnn As New SqlClient.SqlConnection            'データベースにコネクト
        Dim DBcm As New SqlClient.SqlCommand                'データベースにコマンドを送信
        ' Retries until the connection opens; after each failure the message is shown and ChkSql
        ' is called before the next attempt, so the loop ends only when Open succeeds.
        Do
            DBcnn.ConnectionString = SQL_FN_Dir & "Jurnal\" & Dir2 & SQL_FN_Ext
            Try
                DBcnn.Open()
                Exit Do
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()     'SQLサーバーのリセット
            End Try
        Loop

        Try
            DBcm.Connection = DBcnn                                 'コマンドにコネクト情報を付与
            DBcm.CommandText = "SELECT count(*) FROM Tbl1"          'Tbl1のデータ個数を調べる
            namber_max = DBcm.ExecuteScalar()                       'データの読込を実行
            ' Page count is the record count over 20, rounded up: 45 records give 2.25, the
            ' remainder 5 is not zero, so the text becomes Int(3.25) = 3; 40 records give exactly
            ' 2 and stay as is.
            Page_Max.Text = namber_max / DgDgRwCnt             'Text_PageNameberにSqlクエリーの値を収容

            'データ個数/行数の余りが有る場合
            If namber_max Mod DgDgRwCnt <> 0 Then
                Page_Max.Text = Int(Page_Max.Text + 1)              '小数点以下切り捨て
            End If
            My.Application.DoEvents() '読込中displayそ画面にイベント発生
            ' Row range read on every pass, taken from the Page box: with Page at 1 it is 1 to 20,
            ' and the loop below adds (pp - 1) * 20, so page pp reads records 20*(pp-1)+1 to
            ' 20*pp.
            namber = (Val(Page.Text - 1) * DgDgRwCnt) + 1   '読み込みを開始する数   
            namber_prn = (Val(Page.Text - 1) * DgDgRwCnt) + DgDgRwCnt        'Shot_Prn_LビューのPage.Textページの最後の行数
            DGV_Goukei.Top = MenuForPrint.Height + 2
            DGV_Goukei.Height = Me.Height - DGV_Goukei.Top
            Me.BackColor = System.Drawing.Color.White 'システム予約色では印刷では白地となるため
            PictureBox1.BackColor = System.Drawing.Color.White
            DGV_Goukei.BackColor = System.Drawing.Color.White


            My.Application.DoEvents() '読込中displayそ画面にイベント発生

            ' One pass per page: the grid is cleared, refilled from the database and previewed
            ' before the next page overwrites it.
            For pp = 1 To Val(Page_Max.Text)   'ページ数ループ(1)
                ToolStrip_Page_.Text = Str(pp) & "ページ"
                ' The rows of the previous page are cleared, so a short last page shows only its own.
                For n = 0 To m - 1
                    For k As Integer = 0 To y
                        DGV_Goukei.Item(k, n).Value = Nothing
                    Next
                Next
                For i = namber To namber_prn
                    My.Application.DoEvents() '読込中displayそ画面にイベント発生
                    ' Stops once the record number passes the row count, so the last page may hold
                    ' fewer than 20 rows.
                    If i + ((pp - 1) * DgDgRwCnt) > namber_max Then Exit For            '20150909追加し以下通していない
                    ' With Page at 1, records 1 to 19 of a page land in rows 1 to 19 and the
                    ' twentieth in row 0.
                    n = i Mod DgDgRwCnt
                    ' Record number 番号 for this grid row, passed as @No; every column below is
                    ' read by its own single-column query on this parameter.
                    namber_未案内 = Trim(Str(i + ((pp - 1) * DgDgRwCnt)))
                    DBcm.Parameters.Clear()
                    DBcm.Parameters.AddWithValue("@No", namber_未案内)
                    DBcm.CommandText = "SELECT 番号 FROM Tbl1 where 番号=@No"
                    Try                                          '件数列に値を入れる
                        Temp = DBcm.ExecuteScalar()
                        DGV_Goukei.Item(0, n).Value = DBcm.ExecuteScalar().ToString
                        ' Label_Width serves as a ruler: after its text is set, its Width is taken
                        ' as the text width, and the largest per column is kept in w.
                        Label_Width.Text = DBcm.ExecuteScalar()             'Width計算用に文字列の幅をラベルに移す
                        If w(0) < Label_Width.Width Then w(0) = Label_Width.Width   '最大幅文字を列Widthに保存
                    Catch ex As Exception
                        Me.Show()
                        ChkErrMess(ex.Message)
                        My.Application.DoEvents()
                        Message_Show(ex.Message)
                    End Try
                    DBcm.CommandText = "SELECT 日付 FROM Tbl1 where 番号=@No"
                    Dim dateVal As Object = DBcm.ExecuteScalar()
                    ' A missing record or a NULL 日付 gives an empty date cell; otherwise the date
                    ' is written as yyyy/MM/dd.
                    If dateVal Is Nothing OrElse IsDBNull(dateVal) Then
                        Temp = ""
                    Else
                        TrgDate = dateVal
                        Temp = TrgDate.ToString("yyyy/MM/dd")
                    End If
                    '#################10/2新規
                    Try
                        Select Case Temp
                            Case Is = Nothing, ""
                                ' i Mod m is the same row as n, since m and DgDgRwCnt both equal
                                ' the grid's 20 rows.
                                DGV_Goukei.Item(1, i Mod m).Value = ""
                            Case Else
                                DGV_Goukei.Item(1, i Mod m).Value = Temp

                        End Select
                    Catch ex As Exception
                    End Try
                    Try
                        Label_Width.Text = Temp
                    Catch ex As Exception
                    End Try
                    c = Label_Width.Width                'Width計算用に文字列の幅をラベルに移し
                    If w(1) < Label_Width.Width Then w(1) = Label_Width.Width '最大幅文字を列Widthに保存  
                    ' The date's width also sets w(2), the width later given to column 2.
                    If w(2) < Label_Width.Width Then w(2) = Label_Width.Width    'Width計算用に文字列の幅をラベルに移す '最大幅文字を列Widthに保存
                    DBcm.CommandText = "SELECT 顧客番号 FROM Tbl1 where 番号=@No"
                    Try
                        DGV_Goukei.Item(3, i Mod m).Value = DBcm.ExecuteScalar().ToString
                    Catch ex As Exception
                        Message_Show(ex.Message)
                        ChkErrMess(ex.Message)
                    End Try
                    Try
                        Label_Width.Text = DBcm.ExecuteScalar().ToString
                    Catch ex As Exception
                    End Try
                    If w(3) < Label_Width.Width Then w(3) = Label_Width.Width  'Width計算用に文字列の幅をラベルに移し
                    DBcm.CommandText = "SELECT 氏名 FROM Tbl1 where 番号=@No"
                    Try
                        Temp_氏名 = DBcm.ExecuteScalar()
                        DGV_Goukei.Item(4, i Mod m).Value = Temp_氏名
                    Catch ex As Exception
                        Message_Show(ex.Message)
                        ChkErrMess(ex.Message)
                    End Try
                    Try
                        Label_Width.Text = DBcm.ExecuteScalar().ToString   '最大幅文字を列Widthに保存
                    Catch ex As Exception
                    End Try
                    If w(4) < Label_Width.Width Then w(4) = Label_Width.Width  'Width計算用に文字列の幅をラベルに移し
                    DBcm.CommandText = "SELECT 来店回数 FROM Tbl1 where 番号=@No"
                    Try
                        ' Columns y - 2, y - 1 and y (35, 36, 37) take the visit count, Syutantou
                        ' and 合計金額, each measured with the label the same way.
                        DGV_Goukei.Item((y - 2), i Mod m).Value = DBcm.ExecuteScalar().ToString
                    Catch ex As Exception
                        Message_Show(ex.Message)
                        ChkErrMess(ex.Message)
                    End Try
                    Try
                        Label_Width.Text = DBcm.ExecuteScalar().ToString
                    Catch ex As Exception
                    End Try
                    If w(y - 2) < Label_Width.Width Then w(y - 2) = Label_Width.Width 'Width計算用に文字列の幅をラベルに移し
                    DBcm.CommandText = "SELECT Syutantou FROM Tbl1 where 番号=@No"
                    Try
                        DGV_Goukei.Item((y - 1), i Mod m).Value = DBcm.ExecuteScalar().ToString  '最大幅文字を列Widthに保存
                    Catch ex As Exception
                        Message_Show(ex.Message)
                        ChkErrMess(ex.Message)
                    End Try
                    Try
                        Label_Width.Text = DBcm.ExecuteScalar().ToString
                    Catch ex As Exception
                    End Try
                    If w(y - 1) < Label_Width.Width Then w(y - 1) = Label_Width.Width 'Width計算用に文字列の幅をラベルに移し 最大幅文字を列Widthに保存
                    DBcm.CommandText = "SELECT 合計金額 FROM Tbl1 where 番号=@No"
                    Try
                        DGV_Goukei.Item(y, i Mod m).Value = DBcm.ExecuteScalar().ToString  '最大幅文字を列Widthに保存
                    Catch ex As Exception
                    End Try
                    Try
                        Label_Width.Text = DBcm.ExecuteScalar().ToString
                    Catch ex As Exception
                    End Try 'Width計算用に文字列の幅をラベルに移し
                    ' w(37) is the same slot as w(y), since y is 37.
                    If w(37) < Label_Width.Width Then w(37) = Label_Width.Width  '最大幅文字を列Widthに保存
                    ' Amount columns Kingaku1 to Kingaku(RetuMAx) fill grid columns from
                    ' KingakuArea + 1 onward; a failed read leaves the cell as cleared at the
                    ' start of the page.
                    For k = 1 To RetuMAx
                        My.Application.DoEvents() '読込中displayそ画面にイベント発生
                        DBcm.CommandText = "SELECT Kingaku" & Trim(Str(k)) & " FROM Tbl1 where 番号=@No"
                        Try
                            DGV_Goukei.Item((k + KingakuArea), i Mod m).Value = DBcm.ExecuteScalar() '最大幅文字を列Widthに保存
                        Catch ex As Exception
                        End Try
                    Next
                    '--------------------ここまで
                Next
                'pageを終了してプレビュー
                DataMess.Hide()
                DataMess.Timer.Enabled = False         '読込中displayのタイマー動作停止
                PictureBox1.Visible = False
                My.Application.DoEvents()        '画面処理
                ' The preview is modal, so the next page is not read until this page's dialog is
                ' closed.
                PRNPreV()
            Next
            DGV_Goukei.Visible = False                              '集計表表示/非表示
            My.Application.DoEvents()             '画面処理
            DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            ' Row labels in DGV2's first column: totals, count, average and ratio in percent.
            DGV2.Item(0, 0).Value = "各項目の合計" : DGV2.Item(0, 1).Value = "件数" : DGV2.Item(0, 2).Value = "平均" : DGV2.Item(0, 3).Value = "比率［％］" '各項目の見出しは印刷しないと見出しが無い       
            ' Columns up to KingakuArea take their measured width plus a 10-pixel margin.
            For yest = 0 To KingakuArea
                DGV_Goukei.Columns(yest).Width = w(yest) + 10
            Next
            My.Application.DoEvents()                                 '画面処理
            ' Amount columns copy the width DGV2 auto-sized for the matching column; DGV_Goukei
            ' column j pairs with DGV2 column j - KingakuArea.
            For yest = KingakuArea + 1 To y - 3                                         '集計表の列幅を調整
                DGV_Goukei.Columns(yest).Width = DGV2.Columns(yest - KingakuArea).Width

            Next
            ' Visit count and Syutantou use the measured width, and DGV2 gets the same width at
            ' yest - KingakuArea + 1.
            For yest = y - 2 To y - 1                               '←この部分はifで、価格以外（件数など非価格件数を集計して表示する場合用に)保留
                DGV_Goukei.Columns(yest).Width = w(yest) + 10       '件数は履歴/集計表(DGV_Goukei)の列幅を使用
                DGV2.Columns(yest - KingakuArea + 1).Width = w(yest) + 10
            Next

            '以下11行いんさつ時に集計表上位行のみが印刷される不具合修正用：2015/9/20
            DGV_Goukei.Columns(y).Width = DGV2.Columns(y - KingakuArea).Width
            ' With auto-size off, DGV2's columns 1 to y - KingakuArea are set from the final
            ' DGV_Goukei widths, so both grids line up column by column.
            DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None                                          '各項目の見出し幅を戻す
            For yest = 1 To y - KingakuArea                                             '集計表２(DGV2)に表示しない列を非表示にしていた部分再表示
                DGV2.Columns(yest).Width = DGV_Goukei.Columns(yest + KingakuArea).Width
            Next
            My.Application.DoEvents()                                 '画面処理
            DGV2.Left = 2                                   '集計表を表示させる場所
            DGV2.Top = MenuForPrint.Height + 2       '集計表を表示させる場所
            ' DGV2 is moved right by the widths of DGV_Goukei columns 0 to 4 and back by its own
            ' label column, so that label column ends where those five end; widths 40+90+90+60+120
            ' with a 100-pixel label column give 2+400-100 = 302, plus DGV.Left.
            For s = 0 To 4 : DGV2.Left = DGV2.Left + DGV_Goukei.Columns(s).Width : Next
            DGV2.Left = DGV2.Left - DGV2.Columns(0).Width + DGV.Left : If DGV2.Left < 0 Then DGV2.Left = DGV.Left    '！改変　16.2.9
            DGV2.AutoSize = True
            Panel1.Visible = False              'プレビュー前にパネル隠蔽
            PictureBox1.Visible = False
            ' Second preview shows the full page layout with the totals grid in place.
            PRNPreV()

            Panel1.Visible = False              'プレビュー前にパネル隠蔽
            My.Application.DoEvents() '画面処理

        Finally
            ' Closed in Finally, so the connection is released even when a read outside the inner
            ' Try blocks, such as 日付, throws.
            DBcnn.Close()                                           '代理CONT
            DBcnn.Dispose()                                         '代理CONT
        End Try
        My.Application.DoEvents() 'これ上にない10/5

        System.Windows.Forms.Cursor.Current = Cursors.Default   '代理CONT
        Dim gw_temp As Integer, me_width As Integer
        gw_temp = DGV_Goukei.Width
        me_width = Me.Width
        DataMess.Mess1.Text = ""                                '読込中の進捗状況displayをクリア
        My.Application.DoEvents()             '画面処理
        DataMess.Timer.Enabled = False
        DataMess.Hide()

        ' Clears the summary again and paints every cell ivory, bringing the grid back from the
        ' white print background to its screen look.
        For n = 0 To m - 1                                      'm＝集計表の表示行数 少なくとも行
            For i = 0 To DGV_Goukei.ColumnCount - 1             'i＝列数ループ
                DGV_Goukei.Item(i, n).Value = Nothing
                DGV_Goukei.Item(i, n).Style.BackColor = Color.Ivory
            Next
        Next
        ' Fixed pixel positions put DGV2 and DGV_Goukei back where the screen layout has them.
        DGV2.Left = 2 : DGV2.Top = 683 : DGV_Goukei.Height = 645 : DGV_Goukei.Top = 112 'DGV2の位置を本来の位置に移動  

        DGV_Goukei.Visible = True
        PictureBox1.BackColor = Color.Ivory
        Me.BackColor = Color.Ivory
        集計表示(False)       'DGV2: 案内履歴DGVで表示した集計表をもう一度隠蔽
        Me.Enabled = True
        Me.Visible = True
        Me.Show()

    End Sub
    Private Sub 再来店率_Click(sender As Object, e As EventArgs) Handles 再来店率.Click
        ReVisitRate.Show()
    End Sub
    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles Min.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub ToolStripLabel15_Click(sender As Object, e As EventArgs) Handles ToolStripLabel15.Click

    End Sub

    '月報による担当定期印刷
    Private Sub 月報印刷_Click(sender As Object, e As EventArgs) Handles 月報印刷.Click
        ' Saves DGV_Tantou's top and colours, DGV2's row colour and the form colour into the 会計
        ' fields, switches the screen to the monthly report through 月報_Click only if Theme does
        ' not already show it, and runs 担当別印刷 with the form disabled.
        TitleBtnInit()
        月報印刷.BackgroundImage = Ggray
        Me.Enabled = False
        DGV.Columns.Clear()
        DGV2.Columns.Clear()
        会計DGV_Tantou_Top = DGV_Tantou.Top
        会計DGV_Tantou_backcolor = DGV_Tantou.RowsDefaultCellStyle.BackColor
        会計DGV2_backcolor = DGV2.RowsDefaultCellStyle.BackColor
        会計_backcolor = Me.BackColor
        If Theme.Text <> "　月報　" Then 月報_Click(Nothing, Nothing)
        担当別印刷()
        月報印刷.BackgroundImage = Ggray_Rev
        Me.Enabled = True
    End Sub
    Private Sub 按分_TextChanged(sender As Object, e As EventArgs) Handles 按分.TextChanged

    End Sub
    Private Sub Nippou_Click(sender As Object, e As EventArgs) Handles Nippou.Click
        TitleBtnInit()              ' 同カテゴリ内ボタンの背景色を初期化
        ' Marks Nippow_Prn, not Nippou, as pressed, and hides Nippou_Panel before 集計表示(True)
        ' rebuilds the summary.
        Nippow_Prn.BackgroundImage = Ggray
        Me.Enabled = False
        Cover_Show("会計")
        Nippou_Panel.Visible = False
        DGV.Columns.Clear()
        DGV2.Columns.Clear()
        集計表示(True)
        PictureBox1.Visible = False
        Me.Enabled = True
    End Sub
    '日報印刷
    Private Sub Nippow_Prn_Click(sender As Object, e As EventArgs) Handles Nippow_Prn.Click
        TitleBtnInit()                       '同カテゴリ内ボタンの背景色を初期化
        Nippow_Prn.BackgroundImage = Ggray
        Me.Enabled = False
        ' Hi gets today's day of the month before the panel is shown and the whole form is printed
        ' with PrintForm; a print failure is ignored and the button image is restored either way.
        Hi.Text = DateTime.Now.Day.ToString
        Nippou_Panel.Visible = True
        集計表示(True)
        Try
            PrintForm(Me)
        Catch ex As Exception
        End Try
        Nippow_Prn.BackgroundImage = Ggray_Rev
        Me.Enabled = True
    End Sub
    Private Sub Hi_TextChanged(sender As Object, e As EventArgs) Handles Hi.TextChanged

    End Sub
    '簡易売上
    Public Sub btn簡易売上_Click(sender As Object, e As EventArgs) Handles btn簡易売上.Click
        ' Clears and hides every grid and keeps the loading display on top while 集計表示改 builds the
        ' simple sales table; DGV is shown only afterwards, with columns sized to their cells, not
        ' their headers.
        Me.Enabled = False                  'ページ呼出し中は呼出しボタンをクリックできなくする
        Theme.Text = "簡易売上"
        TitleBtnInit()                      'タイトル(担当別集計、件数集計、査定分析カテゴリー内ボタンの色＝青、Clickされたボタン＝灰色
        btn簡易売上.BackgroundImage = Ggray
        Me.Show()
        Cover_Show("会計")
        DataMess.Show()
        Debug.Print(DataMess.Width)
        DataMess.TopMost = True
        DataMess.Timer.Enabled = True         '読込中displayのタイマー動作開始
        DataMess.Mess2.Text = "月別会計データ準備中。"
        DGV.Columns.Clear()                         '案内履歴表の列クリア（少なくとも項目）
        DGV2.Columns.Clear()                        '集計表２の列クリア（少なくとも項目）
        DGV.DataSource = Nothing                    '案内履歴表の行クリア
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells '全部56XP幅0610
        DGV.Visible = False                         '案内履歴表非表示ー＞集計表用意ができてから表示
        DGV2.Visible = False                        '集計表２非表示ー＞集計表用意ができてから表示
        DGV_Goukei.Visible = False                  'actualの集計表非表示（集計作動中は表示するめ)
        DGV_Syuusi.Visible = False
        DGV_Tantou.Visible = False
        集計表示改()
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader   '集計表のカラム幅を見出し以外のセルに合わせる
        DGV.Visible = True         '集計表表示             '集計表です！ー＞集計表用意ができてから表示
        Me.Enabled = True          '集計表処理中は呼出しボタンをクリックできない
        MenuStrip1.Enabled = True  'キー入力で案内日を更新するため
        PictureBox1.Visible = False
        DataMess.Hide()
    End Sub
    Private Sub Theme_Click(sender As Object, e As EventArgs) Handles Theme.Click

    End Sub

    Private Sub Theme_TextChanged(sender As Object, e As EventArgs) Handles Theme.TextChanged

    End Sub
End Class
