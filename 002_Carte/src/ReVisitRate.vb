' Charts the last 36 months of customer records for one staff member picked from a list, split by
' visit count and by the 未来店 mark. Load fills the printer and paper lists and the staff list, and
' sizes DgvReVisit before any click. Clicking a name in DGV resets Chart1 and calls GetData.
' GetData opens one SQL Server database per month, runs COUNT queries against Tbl1 and writes each
' month into DgvReVisit at the DgvRowCount cursor. It returns a DataSet whose six numeric columns
' become the chart's stacked series. Printing draws a capture of the whole form into the page
' margins through a preview dialog.
Imports System.Data.SqlClient
Imports System.Text
Public Class ReVisitRate
    ''' <summary>
    ''' Row cursor into DgvReVisit. GetData resets it to 0 and adds 1 only for months whose database
    ''' opened, so skipped months leave no gap in the grid.
    ''' </summary>
    Dim DgvRowCount As Integer
    <System.Runtime.InteropServices.DllImport("winspool.drv", EntryPoint:="GetDefaultPrinter", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> _
    Private Shared Function GetDefaultPrinter(ByVal pszBuffer As StringBuilder, ByRef size As Integer) As Boolean

    End Function

    Private Sub ReVisitRate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The printer list must be filled first, because GetPrinterSettings reads the printer
        ' selected there to list its paper sizes.
        SetPrnProp2()
        TantouToDGV("ReVisitRate")
        ' Under Mono the staff column keeps the width it got while empty (5 pixels), so a click on
        ' a name fell beside it, on no cell: it is sized to the names.
        DGV.AutoResizeColumns()
        ' GetData writes rows by index with DgvReVisit(col, DgvRowCount) and never adds any, so
        ' the rows for all 36 months must exist before the first click.
        DgvReVisit.RowCount = 37
        DgvReVisit.AllowUserToResizeColumns = False
        DgvReVisit.AllowUserToResizeRows = False
        For Each c As DataGridViewColumn In DgvReVisit.Columns
            ' Rows are written in date order (newest first), and sorting by a column would break
            ' the match between grid rows and chart points.
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Chart1.Titles.Add("月毎　来店回数別　再来店率")

    End Sub

    Private Sub P_Dialog_Click(sender As Object, e As EventArgs) Handles P_Dialog.Click
        PrintDialog1.ShowDialog()
    End Sub

    Private Sub 印刷_Click(sender As Object, e As EventArgs) Handles 印刷.Click, PrintForm.Click
        印刷.Enabled = False
        MenuStrip1.Visible = False
        PRNPreV()
        MenuStrip1.Visible = True
        印刷.Enabled = True
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The whole form is captured as one image and scaled into the margin rectangle.
        ' HasMorePages is never set, so the document is always one page.
        e.Graphics.DrawImage(CaptureControl(Me), e.MarginBounds)
    End Sub
    Private Sub PRNPreV()
        With PrintPreviewDialog1
            .Document = PrintDocument1
            .ShowIcon = True
            .Width = 500
            .Height = 500
            .UseAntiAlias = True
        End With
        Try
            ' Any error from the preview, such as one from the printer driver, is shown in a
            ' message box rather than closing the form.
            PrintPreviewDialog1.ShowDialog(Me)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PrnName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles prnName.SelectedIndexChanged
        ' Also runs when SetPrnProp2 selects the saved printer, which writes the same name back
        ' and points PrintDocument1 at it.
        My.Settings.ReVisitRate_Prn_Name = prnName.Text
        PrintDocument1.PrinterSettings.PrinterName = prnName.Text
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        My.Settings.ReVisitRate_Prn_Paper = ComboBox1.Text
    End Sub
    Private Sub SetPrnProp2()
        'プリンタ一覧とデフォルトプリンタの設定
        With prnName
            .DropDownStyle = ComboBoxStyle.DropDownList
            .Items.Clear()

            For Each stPrinterName As String In _
                System.Drawing.Printing.PrinterSettings.InstalledPrinters
                .Items.Add(stPrinterName)
            Next
            ' If the saved name is not among the installed printers, nothing is selected, and
            ' GetPrinterSettings falls back to the default printer.
            .SelectedItem = My.Settings.ReVisitRate_Prn_Name
            .Text = My.Settings.ReVisitRate_Prn_Name

            '指定したプリンタが対応している、用紙一覧を取得する
        End With

        ' The paper list comes from the printer chosen just above, or from the default printer
        ' when none is selected.
        Dim ps As System.Drawing.Printing.PrinterSettings = GetPrinterSettings()
        'ComboboxBox1へ用紙名一覧を追加
        With ComboBox1
            .Enabled = False
            .Items.Clear() 'リストボックスアイテムの全クリア
            .DropDownStyle = ComboBoxStyle.DropDownList

            For Each x As Printing.PaperSize In ps.PaperSizes
                .Items.Add(x.PaperName)
            Next
            '「用紙」一覧を表示し、選択された「用紙」を表示
            .SelectedItem = My.Settings.ReVisitRate_Prn_Paper
            .Text = My.Settings.ReVisitRate_Prn_Paper

            .Enabled = True
        End With 'ComboBox1
        ' Runs only when a printer name was saved, so otherwise PrintDocument1 keeps its own
        ' default printer.
        If My.Settings.ReVisitRate_Prn_Name <> "" Then PrintDocument1.PrinterSettings.PrinterName = My.Settings.ReVisitRate_Prn_Name
    End Sub
    Private Function GetPrinterSettings() As Printing.PrinterSettings
        ' A new PrinterSettings refers to the system default printer until PrinterName is set.
        Dim ps As New Printing.PrinterSettings

        If prnName.SelectedIndex >= 0 Then ps.PrinterName = DirectCast(prnName.SelectedItem, String)

        Return ps
    End Function
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
        My.Settings.DM_prn_Paper = ComboBox1.Text
    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        ' Hide keeps the form instance and its grid and chart, so showing it again does not run
        ' Load a second time.
        Hide()
    End Sub
    Private Sub MakeChartData()


    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' The wait message is shown and DoEvents lets it paint before the month loop in GetData,
        ' which blocks the UI thread.
        DataMess.Show()
        DataMess.Timer.Enabled = True
        DataMess.Mess2.Text = "少しお待ちください"
        My.Application.DoEvents()

        ' The first cell of the clicked row is the staff name. GetData reads it from Tantou.Text
        ' for the @Tantou parameter and for the 担当なし check.
        Tantou.Text = DGV.Item(0, e.RowIndex).Value
        ' The chart must be reset before new series are added, or series names from the previous
        ' staff member would already exist and Series.Add would collide.
        ChartClar()
        Chart1.DataSource = Nothing
        DgvReVisit.Refresh()

        Dim ds As DataSet = GetData() ' ← データの取得
        Chart1.DataSource = ds
        ' Column 0 (年月) is the X value. Columns 1 to 6 each become one series, so Clms is 6.
        Dim Clms As Integer = ds.Tables(0).Columns.Count - 1
        For n = 1 To Clms
            Dim Ser As String = ds.Tables(0).Columns(n).ColumnName
            Chart1.Series.Add(Ser)
            ' StackedColumn100 rescales each month's six values to fill 100%. The chart therefore
            ' shows their shares of one another, not the raw percentages shown in DgvReVisit.
            Chart1.Series(Ser).ChartType = DataVisualization.Charting.SeriesChartType.StackedColumn100
            Chart1.Series(Ser).XValueMember = ds.Tables(0).Columns(0).ColumnName.ToString
            Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = False
            Chart1.Series(Ser).YValueMembers = Ser
        Next
        Chart1.ChartAreas(0).AxisX.Title = "会計年月"
        Chart1.ChartAreas(0).AxisY.Title = "％"

        Chart1.ChartAreas(0).AxisY.Maximum = 100
        ' DataBind copies the table values into series points, so the DataSet can be disposed
        ' right after.
        Chart1.DataBind()
        ds.Dispose()
        DataMess.Hide()
        DataMess.Timer.Enabled = False
    End Sub
    Private Sub ChartClar()
        With Chart1
            .Titles.Clear()
            .BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            .BackColor = Color.White

            .BorderSkin.SkinStyle = DataVisualization.Charting.BorderSkinStyle.None
            .Legends.Clear()
            .Legends.Add("Legend1")
            .Series.Clear()
            ' Removing all chart areas and adding a fresh one means ChartAreas(0) in DGV_CellClick
            ' always refers to this new area, with default axis settings.
            .ChartAreas.Clear()
            .ChartAreas.Add("ChartArea1")
            .Annotations.Clear()
        End With

    End Sub
    Private Function GetData() As DataSet
        DataMess.Show()
        DataMess.Timer.Enabled = True
        DataMess.Mess2.Text = "少しお待ちください"
        Dim ds As New DataSet() ' ← データセット作成

        Dim dt As New DataTable  '  ← データテーブル作成
        ' All six numeric columns are Int32. Each percentage assigned below as a Double is rounded
        ' to a whole number on store, for example 2 / 3 * 100 = 66.67 becomes 67.
        dt.Columns.Add("年月", System.Type.GetType("System.String"))
        dt.Columns.Add("全来店", System.Type.GetType("System.Int32"))
        dt.Columns.Add("初回来店済", System.Type.GetType("System.Int32"))
        dt.Columns.Add("2回来店済", System.Type.GetType("System.Int32"))
        dt.Columns.Add("3回来店済", System.Type.GetType("System.Int32"))
        dt.Columns.Add("4回来店済", System.Type.GetType("System.Int32"))
        dt.Columns.Add("5回以上来店済", System.Type.GetType("System.Int32"))
        ds.Tables.Add(dt)
        DgvRowCount = 0
        Dim dr As DataRow
        Dim y As Integer = 0
        Dim m As Integer = 0
        Dim mx As Integer = 0
        Dim mn As Integer = 0

        ' Val turns the year text into a number and CInt makes it an Integer, so loopm is the
        ' current year and loopn is three years earlier.
        Dim loopm As Integer = CInt(Val(DateTime.Now.Year.ToString))
        Dim loopn As Integer = CInt(Val(DateTime.Now.Year.ToString) - 3)
        Dim nowm As Integer = DateTime.Now.Month
        DataMess.TopMost = True
        DataMess.Show()
        DataMess.Bar1.Visible = True
        ' Walks back from the current month over four calendar years to cover 36 months, newest
        ' first. With the current month 5: months 5..1 this year, 12..1 for the two years before,
        ' and 12..6 of the oldest year, which is 5 + 24 + 7 = 36 rows. In December the oldest year
        ' is left out.
        For y = loopm To loopn Step -1
            mx = 12 : mn = 1
            If y = loopm Then mx = nowm

            If y = loopn Then
                ' In the oldest year the loop runs from December down to the month after the
                ' current one, so no month is counted twice with the current year.
                mn = nowm + 1
                If mn > 12 Then Exit For
            End If
            For m = mx To mn Step -1
                Dim con As New SqlConnection
                Dim cmd As New SqlCommand
                ' The month is not zero-padded. April 2023 gives the path part 2023\4 and the row
                ' label 2023/4.
                Dim NEN As String = y.ToString & "\" & m.ToString
                con.ConnectionString = SQL_FN_Dir & "Jurnal\" & NEN & SQL_FN_Ext
                Dim opened As Boolean = False
                ' Three error texts stop the attempt. They are matched on the Japanese wording of
                ' the message. Any other failure is shown: OK tries the open again, Cancel ends.
                Do
                    Try
                        con.Open()
                        opened = True
                        Exit Do
                    Catch ex As System.IO.FileNotFoundException
                        Exit Do
                    Catch ex As Exception
                        Debug.Print(ex.Message)
                        If InStr(ex.Message, "アタッチできません") Then
                            Exit Do
                        End If
                        If InStr(ex.Message, "パイプの他端にプロセスがありません") Then
                            Exit Do
                        End If
                        If InStr(ex.Message, "ユーザーの既定データベースを開けません。") Then

                            Exit Do
                        End If
                        Message_Show(ex.Message)
                    End Try
                Loop
                ' A month whose database could not be opened adds no row and does not advance
                ' DgvRowCount.
                If Not opened Then
                    con.Close()
                    con.Dispose()
                    Continue For
                End If
                cmd.Connection = con
                ' The parameter is added once and reused by every query below that names @Tantou.
                ' Queries without it ignore it.
                cmd.Parameters.AddWithValue("@Tantou", Tantou.Text)
                Dim Totalcount As Integer = 0
                Dim sum As Integer = 0
                Dim sumT As Integer = 0
                Dim sum1 As Integer = 0
                Dim sum2 As Integer = 0
                Dim sum3 As Integer = 0
                Dim sum4 As Integer = 0
                Dim sum5 As Integer = 0
                Dim mikomi1 As Integer = 0
                Dim mikomi2 As Integer = 0
                Dim mikomi3 As Integer = 0
                Dim mikomi4 As Integer = 0
                Dim mikomi5 As Integer = 0
                Dim mikomit1 As Integer = 0
                Dim mikomi2T As Integer = 0
                Dim mikomi3T As Integer = 0
                Dim mikomi4T As Integer = 0
                Dim mikomi5T As Integer = 0

                cmd.CommandText = "SELECT COUNT(*) FROM Tbl1"
                ' Totalcount counts every row of Tbl1 with no staff filter. This count and the one
                ' below are outside any Try, so a query failure here leaves GetData without
                ' returning.
                Totalcount = CType(cmd.ExecuteScalar, Integer) 'Totalcount ← 顧客数


                'スタッフカウント
                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1"
                Else

                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where Syutantou = @Tantou"
                End If

                sumT = CType(cmd.ExecuteScalar, Integer)

                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 来店未来店 = N'未来店'"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店未来店 = N'未来店' and Syutantou = @Tantou)"
                End If
                Try
                    ' Each of the counts below sits in its own empty Try. A failed query leaves
                    ' its counter at 0 and the month is still written.
                    sum = CType(cmd.ExecuteScalar, Integer)
                Catch ex As Exception
                End Try

                '再来店で初回来店分
                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店回数 = 0 or 来店回数 = 1)"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where ((来店回数 = 0 or 来店回数 = 1) and Syutantou = @Tantou)"
                End If
                Try
                    sum1 = CType(cmd.ExecuteScalar, Integer)
                Catch ex As Exception
                End Try


                '初回来店分から未来店数

                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店回数 = 0 or 来店回数 = 1) and 来店未来店 = '未来店'"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where ((来店回数 = 0 or 来店回数 = 1) and 来店未来店 = '未来店' and Syutantou = @Tantou)"
                End If
                Try
                    mikomi1 = CType(cmd.ExecuteScalar, Integer)
                    ' mikomit1 is the count with visit count 0 or 1 minus those marked 未来店, for
                    ' example 10 − 4 = 6. The subtraction sits inside the Try, so a failed query
                    ' leaves it 0 as well.
                    mikomit1 = sum1 - mikomi1 '再来店未来店数
                Catch ex As Exception
                End Try


                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 来店回数 = 2"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店回数 = 2 and Syutantou = @Tantou)"
                End If
                Try

                    sum2 = CType(cmd.ExecuteScalar, Integer)
                Catch ex As Exception
                End Try


                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 来店回数 = 2 and 来店未来店 = '未来店'"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店回数 = 2 and 来店未来店 = '未来店' and Syutantou = @Tantou)"
                End If
                Try
                    mikomi2 = CType(cmd.ExecuteScalar, Integer)

                    ' The same subtraction as for visit count 0 or 1, applied to rows with visit
                    ' count 2.
                    mikomi2T = sum2 - mikomi2
                Catch ex As Exception
                End Try

                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 来店回数 = 3"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店回数 = 3 and Syutantou = @Tantou)"
                End If
                Try
                    sum3 = CType(cmd.ExecuteScalar, Integer)
                Catch ex As Exception
                End Try

                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 来店回数 = 3 and 来店未来店 = '未来店'"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店回数 = 3 and 来店未来店 = '未来店' and Syutantou = @Tantou)"
                End If
                Try
                    mikomi3 = CType(cmd.ExecuteScalar, Integer)
                    mikomi3T = sum3 - mikomi3
                Catch ex As Exception
                End Try

                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 来店回数 = 4"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店回数 = 4 and Syutantou = @Tantou)"
                End If
                Try
                    sum4 = CType(cmd.ExecuteScalar, Integer)

                Catch ex As Exception
                End Try

                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 来店回数 = 4 and 来店未来店 = '未来店'"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店回数 = 4 and 来店未来店 = '未来店' and Syutantou = @Tantou)"
                End If
                Try

                    mikomi4 = CType(cmd.ExecuteScalar, Integer)
                    mikomi4T = sum4 - mikomi4
                Catch ex As Exception
                End Try

                If Tantou.Text = "担当なし" Then
                    ' Visit counts of 5 and above are pooled into one bucket, the sixth chart
                    ' series.
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 来店回数 >=5"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店回数 >=5 and Syutantou = @Tantou)"
                End If
                Try
                    sum5 = CType(cmd.ExecuteScalar, Integer)
                Catch ex As Exception
                End Try

                If Tantou.Text = "担当なし" Then
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 来店回数 >=5 and 来店未来店 = '未来店'"
                Else
                    cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where (来店回数 >=5 and 来店未来店 = '未来店' and Syutantou = @Tantou)"
                End If
                Try

                    mikomi5 = CType(cmd.ExecuteScalar, Integer)
                    mikomi5T = sum5 - mikomi5

                Catch ex As Exception
                End Try
                dr = ds.Tables(0).NewRow
                dr(0) = y.ToString & "/" & m.ToString
                Try
                    ' Every share divides by sumT, the staff member's row count. For example, sum
                    ' 12 of sumT 40 gives 30.
                    dr(1) = (sum / sumT) * 100
                Catch ex As Exception
                End Try

                Try
                    ' When sumT is 0 the quotient is not a finite number. Storing it in the Int32
                    ' column throws, the empty Catch swallows it, and the cell stays DBNull.
                    dr(2) = (mikomit1 / sumT) * 100

                Catch ex As Exception
                End Try

                Try
                    dr(3) = (mikomi2T / sumT) * 100
                Catch ex As Exception
                End Try
                Try
                    dr(4) = (mikomi3T / sumT) * 100
                Catch ex As Exception
                End Try
                Try
                    dr(5) = (mikomi4T / sumT) * 100
                Catch ex As Exception
                End Try
                Try
                    dr(6) = (mikomi5T / sumT) * 100

                Catch ex As Exception
                End Try

                DgvReVisit(0, DgvRowCount).Value = y.ToString & "/" & m.ToString
                DgvReVisit(1, DgvRowCount).Value = Totalcount
                DgvReVisit(2, DgvRowCount).Value = sumT
                ' Int truncates, unlike the rounding of the DataRow cells. For example, 40 of 160
                ' rows gives 25, and 2 of 3 gives 66 here but 67 in dr.
                DgvReVisit(3, DgvRowCount).Value = Int(sumT / Totalcount * 100)


                DgvReVisit(4, DgvRowCount).Value = sum
                DgvReVisit(5, DgvRowCount).Value = Int(sum / sumT * 100)

                DgvReVisit(6, DgvRowCount).Value = mikomit1
                ' The odd columns from 7 to 15 show the rounded percentages already stored in dr,
                ' and the even columns before them show the matching counts.
                DgvReVisit(7, DgvRowCount).Value = dr(2)
                DgvReVisit(8, DgvRowCount).Value = mikomi2T
                DgvReVisit(9, DgvRowCount).Value = dr(3)
                DgvReVisit(10, DgvRowCount).Value = mikomi3T
                DgvReVisit(11, DgvRowCount).Value = dr(4)
                DgvReVisit(12, DgvRowCount).Value = mikomi4T
                DgvReVisit(13, DgvRowCount).Value = dr(5)
                DgvReVisit(14, DgvRowCount).Value = mikomi5T
                DgvReVisit(15, DgvRowCount).Value = dr(6)
                ' The DataTable gets rows in the same newest-first order as the grid, so the
                ' chart's X axis runs from the current month backwards.
                ds.Tables(0).Rows.Add(dr)
                DgvRowCount += 1
                ' Each month's connection is closed here, before the next month's database is
                ' opened.
                con.Close()
                con.Dispose()
            Next
        Next

        Return ds

    End Function


    Private Sub DGV_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub

    Private Sub DgvRevisit_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub


    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvReVisit.CellContentClick

    End Sub

    Private Sub Chart1_Click(sender As Object, e As EventArgs) Handles Chart1.Click

    End Sub

    Private Sub PrnName_SelectedIndexChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub P_Dialog_Click_1(sender As Object, e As EventArgs)

    End Sub
End Class
