' Shows the accounting form's monthly sales table and its summary grid, with month, day and page
' spinners and links to the daily ledger, customer charts and individual receipts. 売上表示_Click
' builds the main view. It first calls 集計表示改, which creates the year\month journal database if it
' is missing, retries the open until it connects, and loads the rows newest first into DGV. It
' then totals the amount columns into DGV2 and makes the two grids share column widths. Theme.Text
' records the active view so Sel_Month_Click can rebuild it after the month changes. 集計印刷改 reruns
' the query in 30-record slices and prints the form once per slice.
Imports Carte.M_設定
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Threading

Partial Public Class 会計
    Inherits System.Windows.Forms.Form

    Private Sub TukiP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TukiP.Click
        ' Val reads a blank or non-numeric box as 0, so 0+1 gives 1, and 12+1 gives 13, which
        ' wraps to 1.
        Tuki.Text = Val(Tuki.Text) + 1
        If Val(Tuki.Text) > 12 Then Tuki.Text = "1"
        If Val(Tuki.Text) < 1 Then Tuki.Text = "12"
    End Sub
    Private Sub TukiM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TukiM.Click
        ' Going down from 1 gives 0, which the second check wraps to 12. A blank box gives -1,
        ' which also becomes 12.
        Tuki.Text = Val(Tuki.Text) - 1
        If Val(Tuki.Text) > 12 Then Tuki.Text = "1"
        If Val(Tuki.Text) < 1 Then Tuki.Text = "12"
    End Sub
    Private Sub HiP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiP.Click
        ' Days wrap within 1–31 whatever the month: 31+1 becomes 1 and 1-1 becomes 31.
        Hi.Text = Val(Hi.Text) + 1
        If Val(Hi.Text) > 31 Then Hi.Text = "1"
        If Val(Hi.Text) < 1 Then Hi.Text = "31"
    End Sub
    Private Sub HiM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HiM.Click
        Hi.Text = Val(Hi.Text) - 1
        If Val(Hi.Text) > 31 Then Hi.Text = "1"
        If Val(Hi.Text) < 1 Then Hi.Text = "31"
    End Sub
    Private Sub PageP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageP.Click
        ' The page wraps against Page_Max. With Page_Max 5, page 5+1 goes to 1 and page 1-1 goes
        ' to 5, and the table is then redrawn for the new page.
        Page.Text = Val(Page.Text) + 1
        If Val(Page.Text) > Val(Page_Max.Text) Then Page.Text = "1"
        If Val(Page.Text) < 1 Then Page.Text = Page_Max.Text
        集計表示(False)
    End Sub
    Private Sub PageM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageM.Click
        Page.Text = Val(Page.Text) - 1
        If Val(Page.Text) > Val(Page_Max.Text) Then Page.Text = "1"
        If Val(Page.Text) < 1 Then Page.Text = Page_Max.Text
        集計表示(False)
    End Sub
    ''' <summary>
    ''' Returns to the data-cut and chart screens. inpレジ and Inp支出 go back to Dataカット's size because
    ''' the receipt view below enlarges inpレジ and re-parents it.
    ''' </summary>
    Public Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じる.Click
        Data日計.Hide()
        Me.Hide()
        Me.Dispose()
        inpレジ.Hide()
        inpレジ.Height = Dataカット.Height
        inpレジ.Width = Dataカット.Width
        Inp支出.Hide()
        Inp支出.Height = Dataカット.Height
        Inp支出.Width = Dataカット.Width
        Inp支出.Title.Text = "領収処理"
        Dataカット.Show()
        カルテ.Show()
        Cover.Hide()

    End Sub
    ''' <summary>
    ''' Reloads whichever view Theme.Text names, matching the padded label that 売上表示_Click writes.
    ''' An unmatched theme only re-enables and shows the form.
    ''' </summary>
    Private Sub Sel_Month_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sel_Month.Click
        Select Case Theme.Text
            Case "　月報　" : Call 月報_Click(Nothing, Nothing)
            Case "　売上　" : Call 売上表示_Click(Nothing, Nothing)
            Case "簡易売上" : Call btn簡易売上_Click(Nothing, Nothing)
        End Select
        ' 売上表示_Click and the receipt view both disable the form, so it is enabled and shown again
        ' here whatever ran.
        PictureBox1.Visible = False
        Enabled = True
        Visible = True
        Show()
    End Sub
    ''' <summary>
    ''' Year and month are copied to the ledger form before 日計計算 runs for the same month. Hide
    ''' followed by Show re-shows it even if it is already open, and NikkeiToDGV fills its grid only
    ''' after the calculation.
    ''' </summary>
    Private Sub 日計_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 日計.Click
        Call TitleBtnInit()
        My.Application.DoEvents()
        Data日計.Nen.Text = Nen.Text
        Data日計.Tuki.Text = Tuki.Text
        日計計算(Nen.Text, Tuki.Text)
        Data日計.Hide()
        Data日計.Show()
        Data日計.NikkeiToDGV()
    End Sub
    ''' <summary>
    ''' Sets every title button to the unselected image. A view handler then paints its own button
    ''' with Ggray to mark it as active.
    ''' </summary>
    Private Sub TitleBtnInit()

        再来店率.BackgroundImage = Ggray_Rev
        月報.BackgroundImage = Ggray_Rev
        月報印刷.BackgroundImage = Ggray_Rev
        Nippou.BackgroundImage = Ggray_Rev
        Nippow_Prn.BackgroundImage = Ggray_Rev
        売上表示.BackgroundImage = Ggray_Rev
        売上印刷.BackgroundImage = Ggray_Rev
        btn簡易売上.BackgroundImage = Ggray_Rev
        収入支出表示.BackgroundImage = Ggray_Rev
        日計.BackgroundImage = Ggray_Rev

    End Sub

    Private Sub Evry_Day_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Evry_Day.Click
        集計表示(True)
    End Sub
    Private Sub DGV_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub
    Private Sub DGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGV.Click
    End Sub
    Private Sub DGV_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick

        col.Text = e.ColumnIndex
        row.Text = e.RowIndex
        ' From here on, a runtime error skips to the next statement, so a blank cell does not stop
        ' the handler.
        On Error Resume Next
        Dim tbl As String
        tbl = "Jurnal\" & Nen.Text & "\" & Tuki.Text

        ' A header click has RowIndex -1 and does nothing.
        If e.RowIndex < 0 Then Exit Sub

        ' Columns follow the SELECT in 集計表示改: 0 is the record number, 1 the date, 2 the customer
        ' number and 3 the name. Columns 2 and 3 open the chart, and any other column opens the
        ' receipt.
        Select Case e.ColumnIndex
            Case 2, 3

                SendMEssageToAttention(vbCrLf & "カルテを表示します。" & vbCrLf)
                ' The customer number in column 2 is used even when the name in column 3 was
                ' clicked.
                Data顧客.No.Text = DGV.Item(2, e.RowIndex).Value.ToString
                My.Application.DoEvents()
                カルテ表示(True)
                My.Application.DoEvents()
                Me.WindowState = FormWindowState.Minimized
                My.Application.DoEvents()
                SendMEssageToAttention(vbCrLf & "会計表に戻るのには　[Alt]+[Tab]が便利です。" & vbCrLf)
            Case Else
                SendMEssageToAttention(vbCrLf & DGV.Item(3, e.RowIndex).Value.ToString & " 様の" & vbCrLf & vbCrLf & "会計データを表示します。" & vbCrLf)

                ' The sales form stays disabled while the receipt is shown. Sel_Month_Click is one
                ' place that enables it again.
                Me.Enabled = False

                ' inpレジ is detached while it is set up for viewing only: the print, delete, copy
                ' and zero-reset controls are hidden, and the visit-count panel is shown.
                inpレジ.MdiParent = Nothing
                inpレジ.Height = inpレジ.Height + 50
                inpレジ.Width = inpレジ.Width + 15
                inpレジ.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
                inpレジ.Theme.Text = " 名前 "
                inpレジ.PrtOut.Visible = False
                inpレジ.削除.Visible = False
                inpレジ.印字.Visible = False
                inpレジ.ToolStripCopy.Visible = False
                inpレジ.ToolStripGo_Zero.Visible = False

                inpレジ.Panel_RaitenKaisu.Visible = True

                inpレジ.Theme.Text = " 名前 "
                inpレジ.Rec_Num.Text = DGV.Item(0, e.RowIndex).Value.ToString
                inpレジ.Hiduke.Value = DGV.Item(1, e.RowIndex).Value.ToString
                inpレジ.Kok_Num.Text = DGV.Item(2, e.RowIndex).Value.ToString
                inpレジ.Kok_Namae.Text = DGV.Item(3, e.RowIndex).Value.ToString
                My.Application.DoEvents()

                If e.RowIndex >= 0 Then
                    レジ表示(tbl, DGV.Item(0, e.RowIndex).Value, "1")
                    inpレジ.Kok_Namae.Visible = True
                    inpレジ.Panel.Visible = False
                    inpレジ.Copy.Visible = False
                    inpレジ.RaitenMiraiten.Visible = True

                    inpレジ.ToolStripCopy.Visible = False
                    inpレジ.ToolStripGo_Zero.Visible = False

                    inpレジ.MdiParent = Me
                    ' The receipt is laid over the amount columns, just right of the first four
                    ' columns, so the identifying columns of the row stay visible beside it.
                    inpレジ.Left = DGV.Columns(0).Width + DGV.Columns(1).Width + DGV.Columns(2).Width + DGV.Columns(3).Width + 6
                    inpレジ.Top = DGV.Top
                    inpレジ.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                    inpレジ.Height = 648
                    inpレジ.Width = Dataカット.Width
                    inpレジ.Show()

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Work runs in this order: load the data, total the columns, then match the widths. The form
    ''' stays disabled and DataMess stays on top until the end.
    ''' </summary>
    Public Sub 売上表示_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 売上表示.Click
        Enabled = False
        Theme.Text = "　売上　"
        Call TitleBtnInit()
        売上表示.BackgroundImage = Ggray
        Show()
        Cover_Show("会計")

        DataMess.Show()

        Debug.Print(DataMess.Width)

        DataMess.TopMost = True
        DataMess.Timer.Enabled = True
        DataMess.Mess2.Text = "月別会計データ準備中。"

        ' Grids are cleared and hidden so the reload starts empty and no half-built layout is
        ' drawn.
        DGV.Columns.Clear()
        DGV2.Columns.Clear()
        DGV.DataSource = Nothing
        My.Application.DoEvents()
        DGV.Visible = False
        DGV2.Visible = False
        DGV_Goukei.Visible = False
        DGV_Syuusi.Visible = False
        DGV_Tantou.Visible = False

        集計表示改()

        項目呼出改(DGV)

        DataMess.Show()

        My.Application.DoEvents()

        DGV.Left = 5
        ' DGV spans the screen width less 5 pixels on each side.
        DGV.Width = M_設定.Rect.Width - 5 - 5
        DGV.Height = 650
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader

        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        Dim i As Integer
        Dim col As Integer
        Dim RowNo As Integer

        col = DGV.ColumnCount - 1
        RowNo = DGV.RowCount

        My.Application.DoEvents()

        ' DGV2 column j matches DGV column j + KingakuArea, and column 0 holds the labels. Its
        ' four rows are sum, positive count, average and percentage.
        DGV2.ColumnCount = DGV.ColumnCount - M_設定.KingakuArea
        DGV2.RowCount = 4

        My.Application.DoEvents()

        For i = M_設定.KingakuArea + 1 To DGV.ColumnCount - 1
            ' Columns 34, 35 and 37 hold the visit count, the staff and the visited flag, so they
            ' get a blank sum. Column 36, the total amount, is summed like the kingaku columns.
            If i = 34 Or i = 35 Or i = 37 Then
                DGV2(i - M_設定.KingakuArea, 0).Value = ""
                My.Application.DoEvents()
            Else

                For RowNo = 0 To DGV.RowCount - 1

                    DGV2(i - M_設定.KingakuArea, 0).Value = Val(DGV2(i - M_設定.KingakuArea, 0).Value) + Val(DGV(i, RowNo).Value)

                    ' Only positive amounts are counted, so zero or blank entries do not lower the
                    ' average.
                    If Val(DGV(i, RowNo).Value) > 0 Then
                        DGV2(i - M_設定.KingakuArea, 1).Value = Val(DGV2(i - M_設定.KingakuArea, 1).Value) + 1
                    End If

                Next
            End If

        Next


        ' Here RowNo walks DGV2 columns from 1 to the second-last one. The last column, the
        ' visited flag, gets no average or ratio.
        For RowNo = 1 To DGV2.ColumnCount - 2
            My.Application.DoEvents()
            ' An exception anywhere in a column's calculation is swallowed, leaving that column's
            ' average and ratio unset.
            Try
                If DGV2(RowNo, 0).Value = 0 Or DGV2(RowNo, 1).Value = 0 Then
                    DGV2(RowNo, 2).Value = ""

                Else
                    Try
                        ' Sum divided by count, truncated: 30000 over 4 gives 7500. A zero sum or
                        ' zero count leaves the cell blank.
                        DGV2(RowNo, 2).Value = Int(DGV2(RowNo, 0).Value / (DGV2(RowNo, 1).Value))
                    Catch ex As Exception
                        DGV2(RowNo, 2).Value = ""
                    End Try

                End If

                If DGV2(RowNo, 0).Value = 0 Then
                    DGV2(RowNo, 3).Value = ""

                Else
                    Try
                        ' col - KingakuArea - 1 is the DGV2 column under DGV's second-last column,
                        ' the total amount. The ratio is each column's share of that total, so
                        ' 30000 of 120000 gives 25.
                        DGV2(RowNo, 3).Value = Int(DGV2(RowNo, 0).Value / DGV2(col - M_設定.KingakuArea - 1, 0).Value * 100)

                    Catch exx As Exception
                        DGV2(RowNo, 3).Value = ""
                    End Try

                End If
            Catch exxx As Exception

            End Try

        Next

        DGV2(0, 0).Value = "各項目の合計"
        DGV2(0, 1).Value = "件数"
        DGV2(0, 2).Value = "平均"
        DGV2(0, 3).Value = "比率［％］"

        My.Application.DoEvents()

        Dim wid0 As Integer
        Dim wid1 As Integer
        Dim wid2 As Integer
        Dim wid3 As Integer
        Dim wid34 As Integer
        Dim wid35 As Integer
        Dim wid_36 As Integer
        Dim wid37 As Integer
        Dim wid As Integer

        ' Identifier and non-amount widths are saved so the width pass can restore them. Column 36
        ' takes the autosized width of its summary column in DGV2.
        wid0 = DGV.Columns(0).Width
        wid1 = DGV.Columns(1).Width
        wid2 = DGV.Columns(2).Width
        wid3 = DGV.Columns(3).Width
        wid34 = DGV.Columns(34).Width
        wid35 = DGV.Columns(35).Width
        wid_36 = DGV2.Columns(DGV2.ColumnCount - 2).Width
        wid37 = DGV.Columns(37).Width

        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        ' Autosizing is turned off so the widths set below stay as set.
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        My.Application.DoEvents()

        Dim wid2W As Integer

        wid2W = 0

        ' Each amount column is widened to its autosized DGV2 column plus 2, so the larger totals
        ' fit.
        For i = M_設定.KingakuArea + 1 To col - 3
            wid2W = DGV2.Columns(i - M_設定.KingakuArea).Width
            DGV.Columns(i).Width = wid2W + 2
        Next
        ' Saved widths are put back, undoing the loop for column 34 and the identifier columns.
        DGV.Columns(0).Width = wid0
        DGV.Columns(1).Width = wid1
        DGV.Columns(2).Width = wid2
        DGV.Columns(3).Width = wid3
        DGV.Columns(34).Width = wid34
        DGV.Columns(35).Width = wid35
        DGV.Columns(36).Width = wid_36
        DGV.Columns(37).Width = wid37

        My.Application.DoEvents()

        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        My.Application.DoEvents()

        ' Widths are copied back from DGV to DGV2 so each summary cell lines up under its column.
        For i = M_設定.KingakuArea + 1 To col
            wid2W = DGV.Columns(i).Width
            DGV2.Columns(i - M_設定.KingakuArea).Width = wid2W
            My.Application.DoEvents()
        Next

        ' DGV2 starts at the right edge of DGV column KingakuArea, less its label column, which
        ' puts DGV2 column 1 under DGV column KingakuArea+1. A negative left edge falls back to
        ' DGV's left.
        DGV2.Left = DGV.Left
        For i = 0 To M_設定.KingakuArea
            My.Application.DoEvents()
            DGV2.Left = DGV2.Left + DGV.Columns(i).Width
        Next
        DGV2.Left = DGV2.Left - DGV2.Columns(0).Width

        If DGV2.Left < 0 Then DGV2.Left = DGV.Left

        My.Application.DoEvents()

        Cursor.Current = Cursors.Default

        Dim wid_DGV1, wid_DGV2, wid_id As Integer

        wid_DGV1 = DGV.Width
        wid_DGV2 = Me.Width

        DGV2.Top = DGV.Top + DGV.Height + 3

        DataMess.Hide()
        Me.Enabled = True
        MenuStrip1.Enabled = True
        DGV.Visible = True
        DGV2.Visible = True

        PictureBox1.Visible = False
        DataMess.Hide()

    End Sub

    ''' <summary>
    ''' Loads the selected month's journal into DGV, first creating the journal if its .mdf file is
    ''' missing.
    ''' </summary>
    Sub 集計表示改()
        RecKaikeiDataFlag = True
        DGV.Height = Me.Height - DGV.Top - 2

        My.Application.DoEvents()

        Dim tbl As String
        Dim dbname As String

        tbl = Nen.Text & "\" & Tuki.Text
        dbname = tbl

        If File.Exists(JurnalDir & tbl & ".mdf") = True Then
        Else
            ジャーナル作成(Nen.Text, Tuki.Text)
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim sqlCon As New SqlClient.SqlConnection
        Dim sql_Query, strsql As String
        Dim sqlcmd As New SqlClient.SqlCommand


' Retry point. After a failed open, Cancel on both prompts ends the application; otherwise
' ChkErrMess and ChkSql run and the open is tried again.
again:

        sqlCon.ConnectionString = SQL_FN_Dir & "Jurnal\" & tbl & SQL_FN_Ext  '接続文字列を設定
        Try
            sqlCon.Open()   'DBに接続
        Catch ex As Exception
            Debug.Print(ex.Message)
            If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then

            End If
            Dim msg As String = vbCrLf + "キャンセルでアプリを終了します。"
            Dim result As MsgBoxResult = MsgBox(ex.Message + msg, MsgBoxStyle.OkCancel)
            If result = MsgBoxResult.Cancel Then
                result = MsgBox(ex.Message, MsgBoxStyle.OkCancel)
                If result = MsgBoxResult.Cancel Then
                    End
                End If
            End If
            ChkErrMess(ex.Message)
            ChkSql()
            GoTo again
        End Try

        sqlcmd.Connection = sqlCon


        ' Rows come newest first. Columns 4–33 are kingaku1–30, and 34–37 are visit count, staff,
        ' total and visited flag.
        sql_Query = "SELECT 番号,日付,顧客番号,氏名,kingaku1," & _
        "kingaku2,kingaku3,kingaku4,kingaku5,kingaku6,kingaku7,kingaku8,kingaku9,kingaku10," & _
        "kingaku11,kingaku12,kingaku13,kingaku14,kingaku15,kingaku16,kingaku17,kingaku18,kingaku19,kingaku20," & _
        "kingaku21,kingaku22,kingaku23,kingaku24,kingaku25,kingaku26,kingaku27,kingaku28,kingaku29,kingaku30," & _
        "来店回数,syutantou,合計金額,来店未来店 FROM Tbl1 ORDER BY 番号 DESC"

        SrchSQLdata会計(sql_Query)
        Debug.Print("SrchSQLdata会計( 項目呼出改(DGV))")
        sqlcmd.Dispose()
        sqlCon.Dispose()

        My.Application.DoEvents()
        項目呼出改(DGV)

    End Sub
    ''' <summary>
    ''' Prints the month one page at a time. Each pass reloads DGV with 30 records, shown full-size
    ''' on a white form, and prints the form.
    ''' </summary>
    Sub 集計印刷改()

        DataMess.Timer.Enabled = True
        DataMess.Mess2.Text = "月別会計印刷データ準備中。"
        DataMess.Show()

        Cover_Show("会計")

        Dim PrtTop As Integer

        Dim PrtbackColor As Color
        Dim PrttableColor As Color

        PrtTop = DGV.Top
        PrtbackColor = DGV.DefaultCellStyle.BackColor
        PrttableColor = Me.BackColor

        ' Header visual styles are turned off so the printout uses the grid's own header styles.
        DGV.EnableHeadersVisualStyles = False

        DGV.Top = 0
        DGV.Left = 0
        DGV.Height = Me.Height
        DGV.Width = Me.Width

        DGV2.Visible = True

        Me.BackColor = Color.White
        DGV.BringToFront()


        Dim tbl_Pr As String
        Dim dbname_Pr As String

        tbl_Pr = Nen.Text & "\" & Tuki.Text
        dbname_Pr = tbl_Pr

        If File.Exists(JurnalDir & tbl_Pr & ".mdf") = True Then
        Else
            ジャーナル作成(Nen.Text, Tuki.Text)
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim sqlCon_Pr As New SqlClient.SqlConnection
        Dim sqlcmd_Pr As New SqlClient.SqlCommand
        Dim cnt_Pr, mod_Pr, var_Pr As Integer

        '-------------------------------------
Again_Pr:
        ' Same retry loop as in 集計表示改, except that the application ends when the second prompt is
        ' answered OK.
        sqlCon_Pr.ConnectionString = SQL_FN_Dir & "Jurnal\" & dbname_Pr & SQL_FN_Ext  '接続文字列を設定
        Try
            sqlCon_Pr.Open()   'DBに接続
        Catch ex As Exception
            Debug.Print(ex.Message)
            Dim msg As String = vbCrLf + "キャンセルでアプリを終了します。"
            Dim result As MsgBoxResult = MsgBox(ex.Message + msg, MsgBoxStyle.OkCancel)
            If result = MsgBoxResult.Cancel Then
                result = MsgBox(ex.Message, MsgBoxStyle.OkCancel)
                If result = MsgBoxResult.Ok Then
                    End
                End If
            End If
            ChkErrMess(ex.Message)
            ChkSql()
            GoTo Again_Pr
        End Try


        sqlcmd_Pr.Connection = sqlCon_Pr
        sqlcmd_Pr.CommandText = "SELECT COUNT(*) FROM Tbl1"

        cnt_Pr = sqlcmd_Pr.ExecuteScalar  '--レコード総数

        var_Pr = 30
        ' This is integer division. With 65 records it gives 2, so the loop covers record numbers
        ' 61–90, 31–60 and 1–30, last page first.
        mod_Pr = cnt_Pr \ var_Pr  '--該当レコードの数　行数（Ｙ）/20　

        Call SetPrnProp2()

        Dim sql_Pr, CommandText_Pr As String
        Dim i_Pr, RecNum_Start, RecNum_End As Integer

        Me_Top = Me.Top
        ' The form is moved below the lowest screen while it prints, and its old Top is kept in
        ' Me_Top.
        Me.Top = AllScreenMaxHeight() + 1

        For i_Pr = mod_Pr To 0 Step -1

            RecNum_Start = i_Pr * var_Pr + 1
            RecNum_End = (i_Pr + 1) * var_Pr

            sqlcmd_Pr.Connection = sqlCon_Pr

            CommandText_Pr = "SELECT 番号,日付,顧客番号,氏名,kingaku1," & _
            "kingaku2,kingaku3,kingaku4,kingaku5,kingaku6,kingaku7,kingaku8,kingaku9,kingaku10," & _
            "kingaku11,kingaku12,kingaku13,kingaku14,kingaku15,kingaku16,kingaku17,kingaku18,kingaku19,kingaku20," & _
            "kingaku21,kingaku22,kingaku23,kingaku24,kingaku25,kingaku26,kingaku27,kingaku28,kingaku29,kingaku30," & _
            "来店回数,syutantou,合計金額,来店未来店 FROM Tbl1 where 番号 >= " & Trim(Str(RecNum_Start)) & " and 番号 <= " & Trim(Str(RecNum_End)) & _
            " ORDER BY 番号"

            ' Each pass replaces DGV's rows with one range in ascending order before PrintForm
            ' prints the form as it stands.
            SrchSQLdata会計(CommandText_Pr)
            項目呼出改(DGV)

            DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader

            My.Application.DoEvents()
            Call PrintForm(Me)

            My.Application.DoEvents()

        Next

        sqlcmd_Pr.Dispose()
        sqlCon_Pr.Dispose()

        DGV.Top = PrtTop
        DGV.DefaultCellStyle.BackColor = PrtbackColor
        Me.BackColor = PrttableColor
        MenuStrip1.Enabled = True

        DataMess.Mess2.Text = ""
        DataMess.Timer.Enabled = False

        DataMess.Hide()

    End Sub
End Class
