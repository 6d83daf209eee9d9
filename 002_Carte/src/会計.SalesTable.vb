' Builds the monthly sales view: it fills the main grid through the aggregation routines, then
' computes a four-row summary grid of totals, counts, averages and ratios for the amount columns.
' It then aligns the summary grid's column widths and left edge with the main grid, so each figure
' sits under its source column. While this runs, the form is disabled and a progress window is
' shown, with DoEvents pumping messages. Row hover and click handlers highlight grid rows. Hover
' shares TmpColor between enter and leave, and click passes the row index to a timer through the
' row control's Text.
Partial Public Class 会計
    Inherits System.Windows.Forms.Form

    Private Sub 売上表_Click(sender As Object, e As EventArgs) Handles 売上表.Click
        '会計表示化
        Me.Enabled = False
        Theme.Text = "　売上　"
        TitleBtnInit()
        btn簡易売上.BackgroundImage = Ggray
        Me.Show()
        Cover_Show("会計")
        DataMess.Show()
        Debug.Print(DataMess.Width)
        DataMess.TopMost = True
        DataMess.Timer.Enabled = True
        DataMess.Mess2.Text = "月別会計データ準備中。"
        '開始
        DGV.Columns.Clear()
        DGV2.Columns.Clear()
        DGV.DataSource = Nothing
        My.Application.DoEvents()
        DGV.Visible = False
        DGV2.Visible = False
        DGV_Goukei.Visible = False
        DGV_Syuusi.Visible = False
        DGV_Tantou.Visible = False
        '売上集計
        集計表示改()
        '項目付け
        項目呼出改(DGV)
        DataMess.Show()
        My.Application.DoEvents()
        DGV.Left = 5
        DGV.Width = Rect.Width - 5 - 5
        DGV.Height = 650
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        '各種項目の計算
        Dim col As Integer = DGV.ColumnCount - 1
        Dim rows As Integer = DGV.RowCount
        My.Application.DoEvents()
        ' There is one summary column per amount column, plus a label column at index 0. DGV
        ' column i maps to DGV2 column i - KingakuArea, so DGV column KingakuArea+1 lands in DGV2
        ' column 1.
        DGV2.ColumnCount = DGV.ColumnCount - KingakuArea
        DGV2.RowCount = 4
        My.Application.DoEvents()
        Dim i As Integer = 0
        Dim j As Integer = 0
        ' Row 0 accumulates the column total and row 1 counts rows with a positive value. Val
        ' turns empty or non-numeric cells into 0, so they add nothing and are not counted.
        ' Columns 34, 35 and 37 get a blank instead of figures.
        For i = KingakuArea + 1 To DGV.ColumnCount - 1
            If i = 34 Or i = 35 Or i = 37 Then
                DGV2.Item(i - KingakuArea, 0).Value = ""
                My.Application.DoEvents()
            Else
                For j = 0 To DGV.RowCount - 1
                    DGV2.Item(i - KingakuArea, 0).Value = Val(DGV2.Item(i - KingakuArea, 0).Value) + Val(DGV.Item(i, j).Value)
                    If Val(DGV.Item(i, j).Value) > 0 Then
                        DGV2.Item(i - KingakuArea, 1).Value = Val(DGV2.Item(i - KingakuArea, 1).Value) + 1
                    End If
                Next
            End If
        Next
        ' Row 2 is the truncated average over positive entries, e.g. a total of 30000 over 4
        ' entries gives 7500. Row 3 is the total as a whole percent of DGV2 column col -
        ' KingakuArea - 1, which is ColumnCount - 2, e.g. 2500 against 10000 gives 25. The label
        ' column and the last column are skipped, and a zero total or count leaves the cell blank.
        For j = 1 To DGV2.ColumnCount - 2
            My.Application.DoEvents()
            Try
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
                        DGV2.Item(j, 3).Value = Int(DGV2.Item(j, 0).Value / DGV2.Item(col - KingakuArea - 1, 0).Value * 100)
                    Catch ex As Exception
                        DGV2.Item(j, 3).Value = ""
                    End Try
                End If
            Catch ex As Exception

            End Try
        Next

        DGV2.Item(0, 0).Value = "各項目の合計"
        DGV2.Item(0, 1).Value = "件数"
        DGV2.Item(0, 2).Value = "平均"
        DGV2.Item(0, 3).Value = "比率［％］"
        My.Application.DoEvents()
        ' These widths are captured while auto-size is still on, so they can be restored after the
        ' amount columns are resized below.
        Dim c1 As Integer = DGV.Columns(0).Width
        Dim c2 As Integer = DGV.Columns(1).Width
        Dim c3 As Integer = DGV.Columns(2).Width
        Dim c4 As Integer = DGV.Columns(3).Width
        Dim c5 As Integer = DGV.Columns(34).Width
        Dim c6 As Integer = DGV.Columns(35).Width
        Dim c7 As Integer = DGV2.Columns(DGV2.ColumnCount - 2).Width
        Dim c8 As Integer = DGV.Columns(37).Width
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        My.Application.DoEvents()
        Dim w As Integer = 0
        ' Amount columns take the auto-sized summary width plus 2 pixels, so the totals shown
        ' under them fit.
        For i = KingakuArea + 1 To col - 3
            w = DGV2.Columns(i - KingakuArea).Width
            DGV.Columns(i).Width = w + 2
        Next
        DGV.Columns(0).Width = c1
        DGV.Columns(1).Width = c2
        DGV.Columns(2).Width = c3
        DGV.Columns(3).Width = c4
        DGV.Columns(34).Width = c5
        DGV.Columns(35).Width = c6
        ' Column 36 takes its width from the second-to-last summary column rather than from its
        ' own.
        DGV.Columns(36).Width = c7
        DGV.Columns(37).Width = c8
        My.Application.DoEvents()
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        My.Application.DoEvents()
        ' Copying the final widths back keeps each summary cell under its source column.
        For i = KingakuArea + 1 To col
            w = DGV.Columns(i).Width
            DGV2.Columns(i - KingakuArea).Width = w
            My.Application.DoEvents()
        Next
        ' The left edge becomes DGV.Left plus the widths of DGV columns 0 through KingakuArea,
        ' minus the label column width, so the labels end where the amount columns start; e.g. 5 +
        ' 400 - 80 = 325. A negative result falls back to DGV.Left.
        DGV2.Left = DGV.Left
        For i = 0 To KingakuArea
            My.Application.DoEvents()
            DGV2.Left = DGV2.Left + DGV.Columns(i).Width
        Next
        DGV2.Left = DGV2.Left - DGV2.Columns(0).Width
        If DGV2.Left < 0 Then DGV2.Left = DGV.Left
        My.Application.DoEvents()
        Cursor.Current = Cursors.Default
        Dim dw As Integer = DGV.Width
        Dim cw As Integer = Me.Width
        DGV2.Top = DGV.Top + DGV.Height + 3
        DataMess.Hide()
        Me.Enabled = True
        MenuStrip1.Enabled = True
        DGV.Visible = True
        DGV2.Visible = True
        PictureBox1.Visible = False
        DataMess.Hide()
    End Sub
    Private Sub DGV_CellMouseEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellMouseEnter
        Try
            ' TmpColor keeps the row's colour only until the matching leave. The Try absorbs the
            ' header row's index of -1, which Rows cannot look up.
            TmpColor = DGV.Rows(e.RowIndex).DefaultCellStyle.BackColor
            DGV.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.DarkGoldenrod
            DGV.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.White
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DGV_CellMouseLeave(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellMouseLeave
        Try
            DGV.Rows(e.RowIndex).DefaultCellStyle.BackColor = TmpColor
            ' The foreground returns to black, not to a saved colour.
            DGV.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Color.Black
        Catch ex As Exception

        End Try
    End Sub
    Private Sub DGV_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGV.CellMouseClick
        Try
            DGV.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Olive
            ' The index is parked in the row control's Text so the one-shot timer tick can find
            ' the row again. The tick paints it Ivory, not the colour it had before the click.
            row.Text = e.RowIndex.ToString
            TimerDGV_MouceClick.Enabled = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TimerDGV_MouceClick_Tick(sender As Object, e As EventArgs) Handles TimerDGV_MouceClick.Tick
        DGV.Rows(CInt(row.Text)).DefaultCellStyle.BackColor = Color.Ivory
        TimerDGV_MouceClick.Enabled = False
    End Sub

    Private Sub 会計_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus

    End Sub

    Private Sub 会計_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub
End Class
