' Sets up a form of grids listing visits, staff figures and totals, with print settings. On load
' it puts today's date into the date fields, copies the saved 按分 value, matches the size of the
' カルテ form and makes grid rows taller under Mono. SetPrnProp2 fills the printer list first, then
' the paper list for the chosen printer, and gives PrintDocument1 the matching paper size. The
' header routines label fixed leading columns, fill register item names through SetMenutoHedder,
' and label closing columns counted back from the end. The staff grid routines expect 180 rows, in
' 30 blocks of six.
Partial Public Class 会計
    Inherits System.Windows.Forms.Form

    Private WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Public WithEvents 按分 As TextBox

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' The Or keeps the base window's class styles and adds the drop-shadow flag.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    Private Sub 会計Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Page.Text = "1"
        按分.Text = Str(My.Settings.Anbun)
        ' Date parts are not zero-padded, so March shows as "3".
        Nen.Text = System.DateTime.Now.Year.ToString
        Tuki.Text = System.DateTime.Now.Month.ToString
        Hi.Text = System.DateTime.Now.Day.ToString
        Me.Height = My.Forms.カルテ.Height
        Me.Width = My.Forms.カルテ.Width
        ' Mono's grid draws no text in a row lower than its font (these rows are 14 pixels).
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            For Each g In {DGV, DGV2, DGV_Syuusi, DGV_Tantou}
                g.RowTemplate.Height = 18
            Next
        End If
    End Sub
    Sub SetPrnProp2()

        ' コンボボックスの設定
        With prnName
            .DropDownStyle = ComboBoxStyle.DropDownList
            .Items.Clear()
            For Each printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                .Items.Add(printer)
            Next
            ' If the saved printer is not installed, nothing is selected and the list stays
            ' empty-looking.
            .SelectedItem = My.Settings.Syuukei_prn_Name
            .Text = My.Settings.Syuukei_prn_Name
        End With

        Dim printsettings As System.Drawing.Printing.PrinterSettings
        ' GetPrinterSettings reads prnName, so the printer list has to be filled and selected
        ' before the paper sizes are listed.
        printsettings = GetPrinterSettings()
        With ComboBox1
            .Enabled = False
            .Items.Clear()
            Dim papersize As System.Drawing.Printing.PaperSize
            .DropDownStyle = ComboBoxStyle.DropDownList

            For Each papersize In printsettings.PaperSizes
                .Items.Add(papersize.PaperName)
            Next
            .SelectedItem = My.Settings.Syuukei_prn_Paper
            .Text = My.Settings.Syuukei_prn_Paper
            .Enabled = True
        End With
        With PrintDocument1
            ' An empty saved name leaves PrintDocument1 on the default printer.
            If My.Settings.Syuukei_prn_Name <> "" Then .PrinterSettings.PrinterName = My.Settings.Syuukei_prn_Name
            Dim WTarget As System.Drawing.Printing.PaperSize
            'Exit Forではなく One Loopになるため, 起動時間に大差なし.
            Dim j As Integer = PrintDocument1.PrinterSettings.PaperSizes.Count - 1
            ' The loop does not stop at a match, so when two sizes share a name the last one is
            ' used.
            For i As Integer = 0 To j
                WTarget = PrintDocument1.PrinterSettings.PaperSizes.Item(i)
                If WTarget.PaperName.ToString = ComboBox1.Text Then
                    PrintDocument1.DefaultPageSettings.PaperSize = WTarget
                End If
            Next i
        End With

    End Sub

    Private Function GetPrinterSettings() As System.Drawing.Printing.PrinterSettings

        Dim ps As New System.Drawing.Printing.PrinterSettings


        ' SelectedIndex is -1 when nothing is chosen, and then the new settings keep the default
        ' printer.
        If prnName.SelectedIndex >= 0 Then ps.PrinterName = DirectCast(prnName.SelectedItem, String)


        Return ps
    End Function
    Private Sub P_Dialog_Click(sender As Object, e As EventArgs) Handles P_Dialog.Click
        PrintDialog1.ShowDialog()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
        My.Settings.DM_prn_Paper = ComboBox1.Text
    End Sub

    Private Sub 日付_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub 番号_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub 氏名_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Kingaku_Click(sender As Object, e As EventArgs)
        ' The sender must be a Label, or the cast throws InvalidCastException.
        Message_Show(CType(sender, Label).Name)
    End Sub

    Private Sub Tantou_Click(sender As Object, e As EventArgs)
        Message_Show(CType(sender, Label).Name)
    End Sub

    Private Sub Assist_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub 主担当_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub 合計_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The first four columns are fixed and register items start at column 4. The last four are
    ''' counted from the end, so with 20 columns they are 16 to 19. If there are too few columns,
    ''' these labels write over item headers.
    ''' </summary>
    Sub 項目呼出改(tgtDGV As DataGridView)

        With tgtDGV
            .Columns(0).HeaderText = "登録番号"
            .Columns(1).HeaderText = "日 付"
            .Columns(2).HeaderText = "顧客番号(カルテへ)"
            .Columns(3).HeaderText = "氏 名(カルテへ)"
            SetMenutoHedder(tgtDGV, 4)
            Dim MaxkoumokuMax = .ColumnCount
            .Columns(.ColumnCount - 4).HeaderText = "来店回数"
            .Columns(.ColumnCount - 3).HeaderText = "主担当者"
            .Columns(.ColumnCount - 2).HeaderText = "合計金額"
            .Columns(.ColumnCount - 1).HeaderText = "来店/未来店"
        End With
    End Sub
    ''' <summary>
    ''' This is the same as 項目呼出改, with five fixed columns and three closing columns.
    ''' </summary>
    Private Sub 項目呼出()
        With DGV
            .Columns(0).HeaderText = "登録番号"
            .Columns(1).HeaderText = "日付"
            .Columns(2).HeaderText = "時刻"
            .Columns(3).HeaderText = "番号"
            .Columns(4).HeaderText = "氏名"

            SetMenutoHedder(DGV, 5)

            Dim MaxkoumokuMax = .ColumnCount
            .Columns(.ColumnCount - 3).HeaderText = "来店回数"
            .Columns(.ColumnCount - 2).HeaderText = "主担当者"
            .Columns(.ColumnCount - 1).HeaderText = "合計金額"

        End With
    End Sub

    Private Sub 担当別売上表示()

        ' Clearing first lets 担当別表示 rebuild the columns from nothing.
        DGV_Tantou.Columns.Clear()
        担当別表示()

        SetMenutoHedder(DGV_Tantou, 3)
        Dim MaxkoumokuMax = DGV_Tantou.ColumnCount

        ' DoEvents runs pending window messages before the progress form's timer stops and the
        ' form hides.
        My.Application.DoEvents()
        My.Forms.DataMess.Timer.Enabled = False
        My.Forms.DataMess.Hide()

    End Sub

    Private Sub 担当別売上印刷()

        ' The steps are the same as in 担当別売上表示.
        DGV_Tantou.Columns.Clear()
        担当別表示()

        SetMenutoHedder(DGV_Tantou, 3)
        Dim MaxkoumokuMax = DGV_Tantou.ColumnCount

        My.Application.DoEvents()
        My.Forms.DataMess.Timer.Enabled = False
        My.Forms.DataMess.Hide()

    End Sub


    ''' <summary>
    ''' For i from 1 to KaikeiKoumokuMax, column i + StColum - 1 gets ReziKoumoku(i). With StColum
    ''' 5, item 1 goes to column 5. A maximum of zero runs no loop.
    ''' </summary>
    Private Sub SetMenutoHedder(tgtDGV As DataGridView, StColum As Integer)

        Dim myMaxkoumoku As Integer = KaikeiKoumokuMax

        For i As Integer = 1 To myMaxkoumoku
            ' Each failure, such as a missing column, is swallowed for that column only, so later
            ' headers are still set.
            Try

                tgtDGV.Columns(i + StColum - 1).HeaderText = CStr(ReziKoumoku(i))
            Catch ex As Exception

            End Try


        Next
    End Sub

    Private Sub SetMenutoHedderDGVKaniKaikeitgt(DGV As DataGridView, StColum As Integer)


    End Sub

    Private Sub 担当呼出()
        Dim WCreateEntry As Integer = 0

        Try
            ' CreateDirectory does nothing if the folder already exists, and any error here is
            ' ignored.
            Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir)

        Catch ex As Exception
        End Try
        Try
            Dim YYYYMM As String = ""
            Dim i As Integer = 0

            DGV_Tantou.RowHeadersVisible = True
            ReadStuff()
            ' i takes the values 0, 6, …, 174: 30 blocks that need 180 rows. Only the first row of
            ' a block gets a name, Stuff(0) to Stuff(29). With fewer rows, the catch shows the
            ' error.
            For i = 0 To 174 Step 6
                DGV_Tantou.Rows(i).HeaderCell.Value = Stuff(i \ 6)
                DGV_Tantou.Rows(i + 1).HeaderCell.Value = ""
                DGV_Tantou.Rows(i + 2).HeaderCell.Value = ""
                DGV_Tantou.Rows(i + 3).HeaderCell.Value = ""
                DGV_Tantou.Rows(i + 4).HeaderCell.Value = ""
                DGV_Tantou.Rows(i + 5).HeaderCell.Value = ""
            Next
            DGV_Tantou.AutoResizeColumns()
        Catch ex As Exception
            Message_Show("集計表：担当呼出 ■　" & ex.Message)
        End Try
    End Sub

    Private Sub Tantou_SetDgvRowHedder()
        Dim i As Integer = 0
        DGV_Tantou.RowHeadersVisible = True

        ' Each six-row block pairs a total with a count for main staff, technique and assist,
        ' written to column 0.
        For i = 0 To 174 Step 6
            DGV_Tantou(0, i).Value = "主担当計"
            DGV_Tantou(0, i + 1).Value = "件数計"
            DGV_Tantou(0, i + 2).Value = "技術計"
            DGV_Tantou(0, i + 3).Value = "件数計"
            DGV_Tantou(0, i + 4).Value = "アシ計"
            DGV_Tantou(0, i + 5).Value = "件数計"
        Next
    End Sub

    Private Sub NenP_Click(sender As Object, e As EventArgs) Handles NenP.Click
        ' Val reads the leading number, so empty text gives 0 and the year becomes 1.
        Nen.Text = Val(Nen.Text) + 1
    End Sub

    Private Sub NenM_Click(sender As Object, e As EventArgs) Handles NenM.Click
        Nen.Text = Val(Nen.Text) - 1
    End Sub
End Class
