' Builds the monthly report view on the accounting form and prints it page by page. The click
' handler disables the form and fills the per-staff grid DGV_Tantou and the grid DGV2 through
' three other routines. It then copies DGV2's auto-sized column widths onto DGV_Tantou, shifted by
' one column, so the two grids line up. It also stacks DGV2 just below a DGV_Tantou sized to 24
' rows. 担当別印刷 relies on that layout: it turns both grids and the form white and captures the form
' once per 24 rows. On both the normal and the exception path it then restores the saved colors
' and position.
Partial Public Class 会計
    Inherits System.Windows.Forms.Form

    Private Sub 月報_Click(sender As Object, e As EventArgs) Handles 月報.Click
        TitleBtnInit()
        Nippow_Prn.BackgroundImage = Ggray
        Theme.Text = "　月報　"

        Enabled = False
        Cover_Show("会計")

        月報.Enabled = False
        Enabled = False

        Dataカット.Show()

        DGV.Columns.Clear()
        DGV2.Columns.Clear()
        DGV.Visible = False
        DGV2.Visible = False
        DGV_Goukei.Visible = False
        DGV_Syuusi.Visible = False
        Dim SR As Rectangle = Screen.PrimaryScreen.WorkingArea
        Width = MdiParentWidthMax
        Height = MdiParentHeightMax

        DGV_Tantou.Width = Width - 4
        My.Application.DoEvents()
        担当別売上表示()
        集計表示改()
        Geppou()
        ' DGV2 sizes its columns to cell content only; the DoEvents below lets those widths settle
        ' before they are copied.
        DGV2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader

        My.Application.DoEvents()
        Dim W9 As Integer = 0
        Dim W10 As Integer = 0
        Try
            ' Saves the first two column widths before autosizing is switched off, with 5 px
            ' padding on the second. If a column is missing, the Try leaves the rest at 0.
            W9 = DGV_Tantou.Columns(0).Width
            W10 = DGV_Tantou.Columns(1).Width + 5
        Catch ex As Exception
        End Try

        My.Application.DoEvents()

        DGV_Tantou.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        Dim y As Integer
        ' DGV2 column y maps to DGV_Tantou column y+1, because DGV_Tantou has one extra leading
        ' column. For example, DGV2 column 1's width goes to DGV_Tantou column 2. DGV2 column 0 is
        ' never copied, and out-of-range columns are skipped.
        For y = 1 To DGV2.ColumnCount - 1
            Try
                DGV_Tantou.Columns(y + 1).Width = DGV2.Columns(y).Width
            Catch ex As Exception
            End Try
        Next

        Try
            DGV_Tantou.Columns(0).Width = W9
        Catch ex As Exception
        End Try
        Try
            DGV_Tantou.Columns(1).Width = W10
        Catch ex As Exception
        End Try

        DGV2.Top = DGV_Tantou.Top + DGV.Height + 3
        Try
            ' Shifts DGV2 so its column 0 ends where DGV_Tantou's column 1 ends, which lines up
            ' the copied columns. For example, with widths 80 and 60 and a DGV2 column 0 of 50,
            ' Left is DGV_Tantou.Left + 90.
            DGV2.Left = DGV_Tantou.Left + DGV_Tantou.Columns(0).Width + DGV_Tantou.Columns(1).Width - DGV2.Columns(0).Width
        Catch ex As Exception
            DGV2.Left = 0
        End Try

        For Each Crow As DataGridViewColumn In DGV_Tantou.Columns
            Crow.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Try
            ' Sizes the grid to the header plus exactly 24 rows of row 0's height. An empty grid
            ' makes DGV_Tantou(0, 0) throw, so the height becomes 0.
            DGV_Tantou.Height = DGV_Tantou.ColumnHeadersHeight + (DGV_Tantou(0, 0).Size.Height * 24)
        Catch ex As Exception
            DGV_Tantou.Height = 0
        End Try
        DGV2.Top = DGV_Tantou.Top + DGV_Tantou.Height + 3

        DGV_Tantou.Visible = True
        DGV2.Visible = True
        PictureBox1.Visible = False
        Enabled = True
        Refresh()
        月報.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves every background color it changes, so both the normal path and the Catch path can put
    ''' the screen back after printing.
    ''' </summary>
    Public Sub 担当別印刷()
        Dim Y1 As Integer = DGV_Tantou.Top
        Dim H1 As Integer = DGV_Tantou.Height
        Dim Col As Color = DGV_Tantou.RowsDefaultCellStyle.BackColor
        Dim Col2 As Color = DGV2.RowsDefaultCellStyle.BackColor
        Dim Col0 As Color = BackColor
        Dim ColD As Color = DGV_Tantou.DefaultCellStyle.BackColor
        Dim ColD2 As Color = DGV2.DefaultCellStyle.BackColor
        Dim ColA As Color = DGV_Tantou.AlternatingRowsDefaultCellStyle.BackColor
        Dim ColA2 As Color = DGV2.AlternatingRowsDefaultCellStyle.BackColor
        Try

            DGV_Tantou.EnableHeadersVisualStyles = False
            DGV2.EnableHeadersVisualStyles = False

            DGV_Tantou.Top = 0
            DGV_Tantou.BackgroundColor = Color.White
            DGV2.BackgroundColor = Color.White
            DGV_Tantou.DefaultCellStyle.BackColor = Color.White
            DGV2.DefaultCellStyle.BackColor = Color.White
            DGV_Tantou.RowsDefaultCellStyle.BackColor = Color.White
            DGV2.RowsDefaultCellStyle.BackColor = Color.White
            DGV_Tantou.AlternatingRowsDefaultCellStyle.BackColor = Color.White
            DGV2.AlternatingRowsDefaultCellStyle.BackColor = Color.White
            BackColor = Color.White

            DGV_Tantou.BringToFront()

            DGV_Tantou.Height = Me.Height - DGV_Tantou.Top - 2
            ' Gives the same 24-row height used as the page step in the loop below, so each
            ' captured page holds 24 rows.
            DGV_Tantou.Height = DGV_Tantou.ColumnHeadersHeight + (DGV_Tantou(0, 0).Size.Height * 24)
            DGV2.Top = DGV_Tantou.Top + DGV_Tantou.Height + 3
            DGV2.Visible = True
            DGV2.BringToFront()

            ' Prints one page per 24 rows. Refresh redraws the form after each scroll so the
            ' captured image shows those rows.
            For W1 As Integer = 0 To DGV_Tantou.RowCount - 1 Step 24
                DGV_Tantou.FirstDisplayedScrollingRowIndex = W1
                Refresh()
                Try
                    ' A failed page capture is swallowed, so the remaining pages are still
                    ' attempted.
                    PrintForm(Me)
                Catch ex As Exception
                End Try
            Next

            DGV_Tantou.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

            ' Restores the saved position and colors, but recomputes the height at 24 rows instead
            ' of reusing H1.
            DGV_Tantou.Top = Y1
            DGV_Tantou.BackgroundColor = Col0
            DGV2.BackgroundColor = Col0
            DGV_Tantou.RowsDefaultCellStyle.BackColor = Col
            DGV2.RowsDefaultCellStyle.BackColor = Col2
            DGV_Tantou.DefaultCellStyle.BackColor = ColD
            DGV2.DefaultCellStyle.BackColor = ColD2
            DGV_Tantou.AlternatingRowsDefaultCellStyle.BackColor = ColA
            DGV2.AlternatingRowsDefaultCellStyle.BackColor = ColA2
            PictureBox1.Visible = False
            BackColor = Col0
            DGV_Tantou.Height = DGV_Tantou.ColumnHeadersHeight + (DGV_Tantou(0, 0).Size.Height * 24)
            DGV2.Top = DGV_Tantou.Top + DGV_Tantou.Height + 3
            DGV2.Visible = True
            DGV2.BringToFront()
            ' Clears and hides the DataMess message window and stops its timer before showing this
            ' form again.
            DataMess.Mess2.Text = ""
            DataMess.Timer.Enabled = False
            DataMess.Hide()
            Show()
        Catch ex As Exception
            ' On failure, restores the same saved values, including the original height H1, and
            ' dismisses DataMess the same way.
            DGV_Tantou.Top = Y1
            DGV_Tantou.Height = H1
            DGV_Tantou.BackgroundColor = Col0
            DGV2.BackgroundColor = Col0
            DGV_Tantou.RowsDefaultCellStyle.BackColor = Col
            DGV2.RowsDefaultCellStyle.BackColor = Col2
            DGV_Tantou.DefaultCellStyle.BackColor = ColD
            DGV2.DefaultCellStyle.BackColor = ColD2
            DGV_Tantou.AlternatingRowsDefaultCellStyle.BackColor = ColA
            DGV2.AlternatingRowsDefaultCellStyle.BackColor = ColA2
            BackColor = Col0
            DGV2.Top = DGV_Tantou.Top + DGV_Tantou.Height + 3
            DataMess.Mess2.Text = ""
            DataMess.Timer.Enabled = False
            DataMess.Hide()
            Show()
        End Try
    End Sub

End Class
