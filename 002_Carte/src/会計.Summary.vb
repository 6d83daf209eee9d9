' Builds the month's or one day's accounting summary on this form, and switches to the
' income/expense list. 集計表示 opens the month's journal database, reads each Tbl1 record field by
' field into DGV, and keeps per-column totals and nonzero counts in DGV2 beneath it. It then
' derives averages and percentages and sizes and places both grids so DGV2's columns sit under
' DGV's amount columns. DataMess shows progress throughout and is hidden at the end. The
' income/expense handler hides those grids and shows DGV_Syuusi, whose cell clicks load a row into
' Inp支出.
Imports System.Data.SqlClient

Partial Public Class 会計
    Inherits System.Windows.Forms.Form

#Region "定数、変数宣言"

#End Region
#Region "集計データ表示"
    ''' <summary>
    ''' Nikkei True keeps only records whose day of month equals Hi.Text; False shows the whole
    ''' month. DGV gets one row per kept record and DGV2 gets the summary rows, all in a fixed
    ''' 38-column layout.
    ''' </summary>
    Public Sub 集計表示(Nikkei As Boolean)    'True=日計
        KaikeiKoumokuMax = 30
        ReziTblMax = 10
        ' KingakuArea is the count of leading columns before the amounts: columns 0 to 3, so
        ' Kingaku1 lands in column 4. DGV2 column j matches DGV column j + 3.
        KingakuArea = 3
        DGV_GyouMax = 25
        ' RetuMAx is the number of Kingaku1..KingakuN fields read per record.
        RetuMAx = 30
        DataMess.Show()  'DGVクリア・Bar表示準備
        DGV.Columns.Clear()
        DGV2.Columns.Clear()
        DGV.DataSource = Nothing
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Dataカット.Show() : Page.Text = "1"
        Inp支出.Hide()
        inpレジ.Theme.Text = " 名前 "  'レジ登録で半角入力するため

        DGV.Visible = False
        DGV2.Visible = False
        DGV_Syuusi.Visible = False
        DGV_Tantou.Visible = False
        DataMess.Mess2.Text = "月別会計データ準備中。"

        Try
            ' Value 1 can throw when the bar's Maximum is below 1, so it falls back to 0.
            DataMess.Bar1.Value = 1
        Catch ex As Exception
            DataMess.Bar1.Value = 0
        End Try
        My.Application.DoEvents()
        ' 38 columns = 4 leading (番号, 日付, 顧客番号, 氏名) + 30 amounts (4–33) + 4 trailing (来店回数 34,
        ' Syutantou 35, 合計金額 36, 来店未来店 37). ColMax is 37.
        DGV.ColumnCount = 38
        DGV.RowCount = 26
        DGV.Left = 5
        DGV.Width = Rect.Width - 5 - 5
        DGV.Height = 650

        Dim ColMax As Integer = DGV.ColumnCount - 1
        Dim RowMax As Integer = DGV.RowCount
        ' Widest measured text per DGV column, filled while reading. Only columns 0–3 and 35–37
        ' use it for final widths; columns 4–34 take theirs from DGV2.
        Dim ColumnWidth(ColMax) As Integer
        'DGV2
        DGV2.ColumnCount = DGV.ColumnCount - KingakuArea
        DGV2.RowCount = 4
        Dim FileName As String
        FileName = Nen.Text + "\" + Tuki.Text
        ' The journal is created only when the month's .mdf file is absent.
        If IO.File.Exists(JurnalDir & FileName & ".mdf") Then
        Else
            ジャーナル作成(Nen.Text, Tuki.Text)
        End If
        My.Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor
        Dim cnJ As New SqlConnection
        Dim cmJ As New SqlCommand
        ' Retries the open until it works. Cancel on the first box, then OK on the second, ends
        ' the application. Any other answer runs ChkErrMess and ChkSql and tries again.
        Do
            cnJ.ConnectionString = SQL_FN_Dir & "Jurnal\" & FileName & SQL_FN_Ext
            Try
                cnJ.Open() : Exit Do
            Catch ex As Exception
                Debug.Print(ex.Message)
                Dim A = vbCrLf + "キャンセルでアプリを終了します。"
                Dim reply = MsgBox(ex.Message + A, vbOKCancel)
                If reply = vbCancel Then
                    reply = MsgBox(ex.Message, vbOKCancel)
                    If reply = vbOK Then End
                End If
                Call ChkErrMess(ex.Message) : ChkSql()
            End Try
        Loop
        cmJ.Connection = cnJ
        Dim strSq As String = ""
        Dim ItemCount As Integer = 0
        Dim Page_No As Integer = 0
        Dim dgRowIndex As Integer = 0
        Dim Rec_Num_Max As Integer
        cmJ.CommandText = "SELECT count(*) FROM Tbl1"
        ' The record count sets the DGV row count and the loop range below.
        Rec_Num_Max = cmJ.ExecuteScalar
        Try
            ' With no records the Maximum would be -1, which a ProgressBar rejects, hence the
            ' fallback to 0.
            DataMess.Bar1.Maximum = Rec_Num_Max - 1
        Catch ex As Exception
            DataMess.Bar1.Maximum = 0
        End Try
        DataMess.Bar1.Visible = True
        DGV.RowCount = Rec_Num_Max
        If Rec_Num_Max = 0 Then

        Else
            My.Application.DoEvents()
            Dim m As Date
            Dim cnt As Integer
            ' Runs 番号 from the count down to 1, so the highest number fills row 0. dgRowIndex
            ' moves only for kept records, so daily mode packs its rows at the top and leaves the
            ' rest empty.
            For cnt = Rec_Num_Max To 1 Step -1

                DataMess.Bar1.Value = Rec_Num_Max - cnt
                cmJ.CommandText = "SELECT 日付 FROM Tbl1 where 番号=" + cnt.ToString
                Try
                    ' A failed or unconvertible read leaves m as Nothing, the default Date. The
                    ' record then shows an empty date, or is skipped in daily mode.
                    m = cmJ.ExecuteScalar
                Catch ex As Exception
                    m = Nothing
                End Try
                ' 日計の場合の処理------------------
                If Nikkei Then
                    ' Example: Hi.Text "5" keeps a record dated on day 05, since Val gives 5 on
                    ' both sides.
                    If m = Nothing OrElse Val(m.ToString("dd")) <> Val(Hi.Text) Then Continue For
                End If
                'DGV1,1
                Try
                    Select Case m
                        Case Nothing
                            DGV.Item(1, dgRowIndex).Value = ""
                        Case Else
                            DGV.Item(1, dgRowIndex).Value = Trim(m.ToString("yyyy/MM/dd"))
                    End Select
                    DGV.Item(1, dgRowIndex).Style.BackColor = Color.Beige
                Catch ex As Exception
                End Try

                Try
                    Label_Width.Text = DGV.Item(1, dgRowIndex).Value
                Catch ex As Exception
                End Try
                ' Label_Width is used as a ruler: its Width after taking the text is kept when
                ' wider than the column's widest so far.
                If ColumnWidth(1) < Label_Width.Width Then ColumnWidth(1) = Label_Width.Width
                'DGV0,0
                cmJ.CommandText = "SELECT 番号 FROM Tbl1 where 番号=" + cnt.ToString
                Try
                    ' Each ExecuteScalar call runs the query again, so the value is fetched once
                    ' for the cell and once for the measurement.
                    DGV.Item(0, dgRowIndex).Value = cmJ.ExecuteScalar
                    Label_Width.Text = cmJ.ExecuteScalar
                    If ColumnWidth(0) < Label_Width.Width Then ColumnWidth(0) = Label_Width.Width
                Catch ex As Exception
                    My.Application.DoEvents() : Call Message_Show(ex.Message) : Call ChkErrMess(ex.Message)
                End Try
                cmJ.CommandText = "SELECT 顧客番号 FROM Tbl1 where 番号=" + cnt.ToString
                Try
                    Debug.Print(cmJ.ExecuteScalar.ToString)
                    Debug.Print("")
                    DGV.Item(2, dgRowIndex).Value = cmJ.ExecuteScalar
                    DGV.Item(2, dgRowIndex).Style.BackColor = Color.Beige
                Catch ex As Exception
                    Call Message_Show(ex.Message) : Call ChkErrMess(ex.Message)
                End Try
                Try
                    Label_Width.Text = cmJ.ExecuteScalar.ToString
                Catch ex As Exception
                End Try
                If ColumnWidth(2) < Label_Width.Width Then ColumnWidth(2) = Label_Width.Width
                'DGV3,0
                cmJ.CommandText = "SELECT 氏名 FROM Tbl1 where 番号=" + cnt.ToString
                Try
                    DGV.Item(3, dgRowIndex).Value = cmJ.ExecuteScalar
                    DGV.Item(3, dgRowIndex).Style.BackColor = Color.Beige
                Catch ex As Exception
                    Call Message_Show(ex.Message) : Call ChkErrMess(ex.Message)
                End Try
                Try
                    Label_Width.Text = cmJ.ExecuteScalar.ToString
                Catch ex As Exception
                End Try
                If ColumnWidth(3) < Label_Width.Width Then ColumnWidth(3) = Label_Width.Width
                cmJ.CommandText = "SELECT 来店回数 FROM Tbl1 where 番号=" + cnt.ToString
                Try
                    DGV.Item(ColMax - 3, dgRowIndex).Value = cmJ.ExecuteScalar
                    Debug.Print(cmJ.ExecuteScalar.ToString)

                Catch ex As Exception
                    Call Message_Show(ex.Message) : Call ChkErrMess(ex.Message)
                End Try
                Try
                    Label_Width.Text = cmJ.ExecuteScalar.ToString
                Catch ex As Exception
                End Try
                If ColumnWidth(ColMax - 3) < Label_Width.Width Then ColumnWidth(ColMax - 3) = Label_Width.Width
                'Syutantou
                cmJ.CommandText = "SELECT Syutantou FROM Tbl1 where 番号=" + cnt.ToString
                Try
                    DGV.Item(ColMax - 2, dgRowIndex).Value = cmJ.ExecuteScalar
                Catch ex As Exception
                    Call Message_Show(ex.Message) : Call ChkErrMess(ex.Message)
                End Try

                Try
                    Label_Width.Text = cmJ.ExecuteScalar.ToString
                Catch ex As Exception
                End Try
                If ColumnWidth(ColMax - 2) < Label_Width.Width Then ColumnWidth(ColMax - 2) = Label_Width.Width
                cmJ.CommandText = "SELECT 合計金額 FROM Tbl1 where 番号=" + cnt.ToString
                Try
                    DGV.Item(ColMax - 1, dgRowIndex).Value = cmJ.ExecuteScalar.ToString
                    ' 合計金額 is added to the running total in DGV2 row 0. Row 1 counts the records
                    ' whose amount is nonzero.
                    DGV2.Item(ColMax - KingakuArea - 1, 0).Value = Val(DGV2.Item(ColMax - KingakuArea - 1, 0).Value) + Val(DGV.Item(ColMax - 1, dgRowIndex).Value)
                    If DGV.Item(ColMax - 1, dgRowIndex).Value <> 0 Then DGV2.Item(ColMax - KingakuArea - 1, 1).Value += 1
                Catch ex As Exception
                End Try
                Try
                    Label_Width.Text = cmJ.ExecuteScalar.ToString
                Catch ex As Exception
                End Try
                If ColumnWidth(ColMax - 1) < Label_Width.Width Then ColumnWidth(ColMax - 1) = Label_Width.Width
                cmJ.CommandText = "SELECT 来店未来店 FROM Tbl1 where 番号=" + cnt.ToString
                Try
                    Debug.Print(cmJ.ExecuteScalar.ToString)
                    DGV.Item(ColMax, dgRowIndex).Value = cmJ.ExecuteScalar.ToString
                    Try
                        Label_Width.Text = cmJ.ExecuteScalar.ToString
                    Catch ex As Exception
                    End Try
                    If ColumnWidth(ColMax) < Label_Width.Width Then ColumnWidth(ColMax) = Label_Width.Width
                    Dim SQLStr As String
                    Dim ii As Integer
                    ' Every pass re-runs the 来店未来店 query. "来店"/"来店済" rows turn light yellow and
                    ' "未来店" rows grey from column 1 on, replacing the beige set above. Any other
                    ' value keeps the earlier colours.
                    For ii = 1 To ColMax
                        SQLStr = cmJ.ExecuteScalar.ToString
                        Select Case SQLStr
                            Case "来店", "来店済"
                                DGV.Item(ii, dgRowIndex).Style.BackColor = Color.LightYellow
                            Case "未来店"
                                DGV.Item(ii, dgRowIndex).Style.BackColor = Color.WhiteSmoke
                        End Select

                    Next
                Catch ex As Exception
                    Call Message_Show(ex.Message) : Call ChkErrMess(ex.Message)
                End Try
                ' DGV9,0 -34,0
                For j As Integer = 1 To RetuMAx
                    ' Builds the field name Kingaku1 … Kingaku30 from j. Each amount goes to DGV
                    ' column j + 3 and is summed and counted in DGV2 column j.
                    cmJ.CommandText = "SELECT Kingaku" + Trim(Microsoft.VisualBasic.Str(j)) + " FROM Tbl1 where 番号=" + cnt.ToString
                    Try
                        DGV.Item(j + KingakuArea, dgRowIndex).Value = cmJ.ExecuteScalar
                        DGV2.Item(j, 0).Value = Val(DGV2.Item(j, 0).Value) + Val(DGV.Item(j + KingakuArea, dgRowIndex).Value)
                        If DGV.Item(j + KingakuArea, dgRowIndex).Value Then DGV2.Item(j, 1).Value += 1
                    Catch ex As Exception
                    End Try
                    Dim str As String = DGV2.Item(j + KingakuArea - 1, 0).Value
                    Try
                        Label_Width.Text = DGV2.Item(j + KingakuArea - 1, 0).Value
                    Catch ex As System.NullReferenceException
                    End Try
                    Dim I_W As Integer = Label_Width.Width
                    Dim Ltext As String = Label_Width.Text
                    If ColumnWidth(j + KingakuArea) < Label_Width.Width Then ColumnWidth(j + KingakuArea) = Label_Width.Width
                Next j
                dgRowIndex += 1
            Next cnt
            My.Application.DoEvents()
            DataMess.Mess2.Text = "月別会計データ　集計部計算中"
            項目呼出改(DGV)
        End If


        DataMess.Show()
        DataMess.Mess2.Text = "月別会計データ　集計部計算中"
        DataMess.Bar2.Value = 0
        DataMess.Bar2.Visible = True
        DataMess.Bar2.Maximum = ColMax
        My.Application.DoEvents()
        cnJ.Close() : cnJ.Dispose()
        ColMax = DGV.ColumnCount - 1
        RowMax = DGV.RowCount
        '           DGV2
        For j As Integer = 1 To DGV2.ColumnCount - 2
            My.Application.DoEvents()
            ' Row 2 is the whole-number average per counted record. Example: total 12000 over 5
            ' records gives 2400. A zero total or zero count leaves it blank.
            If DGV2.Item(j, 0).Value = 0 Or DGV2.Item(j, 1).Value = 0 Then
                DGV2.Item(j, 2).Value = ""
            Else
                Try
                    DGV2.Item(j, 2).Value = Int(DGV2.Item(j, 0).Value / DGV2.Item(j, 1).Value)
                Catch ex As Exception
                    DGV2.Item(j, 2).Value = ""
                End Try
            End If
            If DGV2.Item(j, 0).Value = 0 Then
                DGV2.Item(j, 3).Value = ""
            Else
                Try
                    ' Row 3 is the share of the grand 合計金額 total. Example: 3000 of 12000 gives
                    ' Int(25) = 25. A division failure leaves it blank.
                    DGV2.Item(j, 3).Value = Int(DGV2.Item(j, 0).Value / DGV2.Item(ColMax - KingakuArea - 1, 0).Value * 100)
                Catch ex As Exception
                    DGV2.Item(j, 3).Value = ""
                End Try
            End If
        Next
        My.Application.DoEvents()
        DGV2.Item(0, 0).Value = "各項目の合計"
        DGV2.Item(0, 1).Value = "件数"
        DGV2.Item(0, 2).Value = "平均"
        DGV2.Item(0, 3).Value = "比率［％］"
        For ColC As Integer = 0 To KingakuArea
            DataMess.Bar2.Value = ColC
            My.Application.DoEvents()
            ' Leading columns take their measured width plus a 10-pixel margin.
            DGV.Columns(ColC).Width = ColumnWidth(ColC) + 10
        Next
        My.Application.DoEvents()
        ' Shifts DGV2 right by the widths of DGV columns 0–3, then back by its own label column.
        ' This puts DGV2 column 1 under DGV column 4. If that would go negative, DGV2 aligns with
        ' DGV's left edge instead.
        DGV2.Left = DGV.Left
        For ColC As Integer = 0 To KingakuArea
            My.Application.DoEvents()
            DGV2.Left = DGV2.Left + DGV.Columns(ColC).Width
        Next
        DGV2.Left = DGV2.Left - DGV2.Columns(0).Width
        If DGV2.Left < 0 Then DGV2.Left = DGV.Left
        My.Application.DoEvents()
        Cursor.Current = Cursors.Default
        Dim w As Integer = DGV.Width
        Dim ww As Integer = Me.Width
        DGV2.Top = DGV.Top + DGV.Height + 3
        DataMess.Hide()
        ' DGV2 auto-sizes to its summary text first. Each DGV amount column then takes that width
        ' plus 2, and DGV2 copies the results back so both grids match column for column.
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        My.Application.DoEvents()
        Dim WW2 As Integer = 0
        For ColC As Integer = KingakuArea + 1 To ColMax - 3
            WW2 = DGV2.Columns(ColC - KingakuArea).Width
            DGV.Columns(ColC).Width = WW2 + 2
            My.Application.DoEvents()
        Next
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        My.Application.DoEvents()
        For ColC As Integer = KingakuArea + 1 To ColMax - 3
            WW2 = DGV.Columns(ColC).Width
            DGV2.Columns(ColC - KingakuArea).Width = WW2
            My.Application.DoEvents()
        Next
        ' The last three columns are sized on both grids from the measured widths, with 10 or 15
        ' pixels of margin.
        DGV.Columns(ColMax).Width = ColumnWidth(ColMax) + 10
        DGV2.Columns(ColMax - KingakuArea).Width = ColumnWidth(ColMax) + 10
        DataMess.Bar2.Value = ColMax - 2
        My.Application.DoEvents()
        DGV.Columns(ColMax - 1).Width = ColumnWidth(ColMax - 1) + 15
        DGV2.Columns(ColMax - KingakuArea - 1).Width = ColumnWidth(ColMax - 1) + 15
        DataMess.Bar2.Value = ColMax - 1
        My.Application.DoEvents()
        DGV.Columns(ColMax - 2).Width = ColumnWidth(ColMax - 2) + 10
        DGV2.Columns(ColMax - KingakuArea - 2).Width = ColumnWidth(ColMax - 2) + 10
        DataMess.Bar2.Value = ColMax
        My.Application.DoEvents()
        ' Alignment is repeated because the widths of DGV columns 0–3 may have changed since the
        ' first pass.
        DGV2.Left = DGV.Left
        For ColC As Integer = 0 To KingakuArea
            My.Application.DoEvents()
            DGV2.Left = DGV2.Left + DGV.Columns(ColC).Width
        Next
        DGV2.Left = DGV2.Left - DGV2.Columns(0).Width
        If DGV2.Left < 0 Then DGV2.Left = DGV.Left
        My.Application.DoEvents()
        Cursor.Current = Cursors.Default
        DGV2.Top = DGV.Top + DGV.Height + 3

        DGV2.Visible = True
        DGV.Visible = True
        ' Re-enables the form and menu, stops the DataMess timer and hides all its bars.
        Me.Enabled = True
        Me.Visible = True
        PictureBox1.Visible = False
        MenuStrip1.Enabled = True
        DataMess.Timer.Enabled = False ' タイマー停止
        DataMess.Mess2.Text = ""
        DataMess.Hide()
        DataMess.Bar1.Visible = False
        DataMess.Bar2.Visible = False
        DataMess.Bar4.Visible = False
        DataMess.Bar3.Visible = False
        DataMess.Bar5.Visible = False
        DataMess.Bar6.Visible = False
        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Hides the summary grids and fills DGV_Syuusi through 収支表示 before showing it on top,
    ''' auto-sized to its cells.
    ''' </summary>
    Public Sub 支払表示_Click(sender As Object, e As EventArgs) Handles 収入支出表示.Click
        TitleBtnInit()
        Dataカット.Show()
        inpレジ.Hide()
        DGV.Visible = False
        DGV2.Visible = False
        DGV_Syuusi.Visible = False
        DGV_Tantou.Visible = False
        Call 収支表示("会計.")
        DGV_Syuusi.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DGV_Syuusi.Visible = True
        DGV_Syuusi.BringToFront()
        Inp支出.Title.Text = " 領収訂正 "
    End Sub

#End Region

#Region "マイクロソフトロゴマーク"

#End Region

#Region "共通ロジック"

    ''' <summary>
    ''' The For bound is evaluated once, so removing column 0 that many times empties each grid
    ''' whatever its starting column count.
    ''' </summary>
    Public Sub DGVClearAll()
        If DGV.Columns.Count > 0 Then       'DGV初期化
            For I As Integer = 0 To DGV.Columns.Count - 1
                DGV.Columns.RemoveAt(0)
            Next
        End If
        If DGV_Syuusi.Columns.Count > 0 Then       'DGV初期化
            For I As Integer = 0 To DGV_Syuusi.Columns.Count - 1
                DGV_Syuusi.Columns.RemoveAt(0)
            Next
        End If
    End Sub

#End Region

    Private Sub DGV_Syuusi_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_Syuusi.CellContentClick
        ' Shows the clicked cell's indices in the col and row fields.
        col.Text = e.ColumnIndex : row.Text = e.RowIndex
        ' A header click gives RowIndex -1 and opens nothing. A cell with no value holds DBNull,
        ' whose text is empty.
        If e.RowIndex < 0 Then Exit Sub
        ' From here any failing statement is skipped, so a missing cell leaves that Inp支出 field
        ' unchanged and the form still opens.
        On Error Resume Next
        Inp支出.Title.Text = " 領収訂正 "
        With Inp支出
            .Rec_Num.Text = DGV_Syuusi.Item(0, e.RowIndex).Value.ToString
            .Hiduke.Text = DGV_Syuusi.Item(1, e.RowIndex).Value.ToString
            .領収名.Text = DGV_Syuusi.Item(2, e.RowIndex).Value.ToString
            .増減.Text = DGV_Syuusi.Item(3, e.RowIndex).Value.ToString
            .金額.Text = DGV_Syuusi.Item(4, e.RowIndex).Value.ToString
            My.Application.DoEvents()
            ' Detaches Inp支出 from any MDI parent and gives it a fixed border before it is shown as
            ' its own window.
            .MdiParent = Nothing
            .FormBorderStyle = FormBorderStyle.FixedSingle
            .Show()
        End With

    End Sub

    Private Sub Page_TextChanged(sender As Object, e As EventArgs) Handles Page.TextChanged
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so this declaration attaches it to no event.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)
    End Sub

End Class
