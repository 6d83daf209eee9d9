Imports System.Data.SqlClient
Imports Carte

Public Class RegisterTests
    ' Customers 9901-9909 belong to these tests.

    Private Shared Sub NewCustomer(no As Integer, name As String)
        Scalar("顧客データ", "DELETE FROM T_顧客情報 WHERE 番号 = @p0", no)
        Scalar("顧客データ", "INSERT INTO T_顧客情報 (番号, 名前, 来店回数) VALUES (@p0, @p1, 0)", no, name)
        Forms.Data顧客.No.Text = no
        Forms.Data顧客.名前.Text = name
        Forms.Data顧客.来店回数.Text = "0"
        Forms.Data顧客.DateZenkai.Text = ""
    End Sub

    ' 印字 on the register (opened as カルテ's レジ opens it) posts the sale: a journal row in
    ' Jurnal\<year>\<month>, the visit count and last visit, and the slip moved to Account Tbl1.
    <Fact>
    Public Sub CheckoutPostsJournalVisitAndAccount()
        TestData.Use()
        NewCustomer(9901, "会計 太郎")
        Forms.inpレジ.Theme.Text = " レジ "
        ' The receipt printer as chosen in 印字設定 (ReziPrtName): the CUPS PDF printer, with the
        ' receipt's own X offset (30), not the postcard's.
        Global.Carte.My.MySettings.Default.Rezi_prt_Name = "PDF"
        Global.Carte.My.MySettings.Default.Rezi_PosX = "30"
        Global.Carte.My.MySettings.Default.DM_PosX = "0"
        Dim since = Now.AddSeconds(-1)
        Forms.Data履歴.Show()
        Forms.inpレジ.Show()
        レジ表示("Account", "9901", 0)
        Forms.inpレジ.種別(1).Text = "+込"
        Forms.inpレジ.金額(1).Text = "5000"
        Forms.inpレジ.種別(2).Text = "+込"
        Forms.inpレジ.金額(2).Text = "1500"
        合計計算()
        Assert.Equal("6500", Forms.inpレジ.合計.Text)
        Forms.inpレジ.印字.PerformClick()

        Dim jurnal As String = "Jurnal\" & Now.Year & "\" & Now.Month
        Assert.Equal(6500, CInt(Scalar(jurnal, "SELECT 合計金額 FROM Tbl1 WHERE 顧客番号 = @p0", 9901)))
        Assert.Equal(1, CInt(Scalar("顧客データ", "SELECT 来店回数 FROM T_顧客情報 WHERE 番号 = @p0", 9901)))
        Assert.Equal(Today, CDate(Scalar("顧客データ", "SELECT 前回来店日 FROM T_顧客情報 WHERE 番号 = @p0", 9901)))
        Assert.Equal(5000, CInt(Scalar("Account", "SELECT kingaku1 FROM Tbl1 WHERE 番号 = @p0", 9901)))

        ' The name line moves right by the offset in millimetres: 30 mm is 85 pt, after which come
        ' its leading spaces (19 pt).
        Dim x As Double = 0
        For i = 1 To 60
            For Each pdf In IO.Directory.GetFiles(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"), "*.pdf").Where(Function(f) IO.File.GetLastWriteTime(f) >= since)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-bbox """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim m = Text.RegularExpressions.Regex.Match(p.StandardOutput.ReadToEnd(), "xMin=""([0-9.]+)""[^>]*>会計<")
                If m.Success Then x = Double.Parse(m.Groups(1).Value, Globalization.CultureInfo.InvariantCulture)
            Next
            If x > 0 Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.InRange(x, 95, 115)

        ' A number without a slip shows no earlier customer's amount or staff.
        Forms.inpレジ.金額(1).Text = "5000"
        Forms.inpレジ.担当者(1).Text = "Staff"
        Scalar("Account", "DELETE FROM Tbl0 WHERE 番号 = 9908")
        レジ表示("Account", "9908", 0)
        Assert.Equal({"0", ""}, {Forms.inpレジ.金額(1).Text, Forms.inpレジ.担当者(1).Text})
    End Sub

    ' 印字のみ shows the receipt in a preview (closed here as a user does), again on a second
    ' press, and leaves the register usable: レジ出力 then still prints the receipt.
    <Fact>
    Public Sub PrintOnlyPreviewsEachTime()
        TestData.Use()
        NewCustomer(9902, "印字次郎")
        Global.Carte.My.MySettings.Default.Rezi_prt_Name = "PDF"
        Forms.Data履歴.Show()
        Forms.inpレジ.Show()
        Dim shown As Integer = 0
        Dim t As New Timer With {.Interval = 500}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If TypeOf f Is PrintPreviewDialog Then shown += 1
                                   If TypeOf f Is PrintPreviewDialog OrElse f.GetType().Name = "MessageBoxForm" Then f.Close()
                               Next
                           End Sub
        t.Start()
        Forms.inpレジ.PrtOut.PerformClick()
        Forms.inpレジ.PrtOut.PerformClick()
        t.Stop()
        Assert.Equal(2, shown)
        Assert.True(Forms.inpレジ.Enabled)

        Dim since = Now.AddSeconds(-1)
        Forms.inpレジ.種別(1).Text = "+込"
        Forms.inpレジ.金額(1).Text = "3000"
        合計計算()
        Forms.inpレジ.印字.PerformClick()
        Dim printed As String = ""
        For i = 1 To 60
            For Each pdf In IO.Directory.GetFiles(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"), "*.pdf").Where(Function(f) IO.File.GetLastWriteTime(f) >= since)
                printed &= Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd()
            Next
            If printed.Contains("印字次郎様") Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.Contains("印字次郎様", printed)
    End Sub

    ' Rounding rule 7 (10の位を0：切り上げ) raises any amount past a round hundred: 1201 yen is 1300.
    <Fact>
    Public Sub RoundingUpToHundredsRaisesOneYenOver()
        TestData.Use()
        Forms.inpレジ.Show()
        Forms.inpレジ.データクリア.PerformClick()
        Forms.inpレジ.設定合計金額.Text = "7：" & Forms.inpレジ.計算7.Text
        Forms.inpレジ.種別(1).Text = "+込"
        Forms.inpレジ.金額(1).Text = "1201"
        合計計算()
        Assert.Equal("1300", Forms.inpレジ.合計.Text)
        Forms.inpレジ.設定合計金額.Text = ""
        Forms.inpレジ.データクリア.PerformClick()
    End Sub

    ' An item name typed over a register line (inp項目, Enter) names the line and the register's items.
    <Fact>
    Public Sub ItemNameTypedNamesTheLine()
        TestData.Use()
        Dim f = Forms.inpレジ
        f.Show()
        Dim before = CStr(M_設定.ReziKoumoku(3))
        f.IndexNum.Text = "3"
        f.inp項目.Text = "ヘッドスパ"
        PressEnter(f.inp項目)
        Assert.Equal("ヘッドスパ", f.項目(3).Text)
        Assert.Equal("ヘッドスパ", CStr(M_設定.ReziKoumoku(3)))
        f.inp項目.Text = before
        PressEnter(f.inp項目)
    End Sub

    ' What pdfimages lists for the pages that the CUPS PDF printer (~/PDF) writes once button is
    ' pressed: as soon as a page with an image (ImagePage) is there, else after 30 seconds.
    Private Const ImagePage As String = "(?m)^\s+1\s+0\s+image"
    Private Shared Function PrintedImages(button As ToolStripItem) As String
        Dim pdfs = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim files = Function() If(IO.Directory.Exists(pdfs), IO.Directory.GetFiles(pdfs, "*.pdf"), {})
        Threading.Thread.Sleep(3000)    ' an earlier test's page lands first
        Dim before = files()
        button.PerformClick()
        Dim images As String = ""
        For i = 1 To 60
            images = ""
            For Each pdf In files().Except(before)
                Dim p = Process.Start(New ProcessStartInfo("pdfimages", "-list """ & pdf & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                images &= p.StandardOutput.ReadToEnd()
            Next
            If Text.RegularExpressions.Regex.IsMatch(images, ImagePage) Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Return images
    End Function

    ' Answers the backup question that inp金種's 閉じる asks with Cancel, as a user who declines.
    Private Shared Sub DeclineMsgBoxes(t As Timer)
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "MessageBoxForm" Then f.Close()
                               Next
                           End Sub
        t.Interval = 500
        t.Start()
    End Sub

    ' レジ締め as カルテ starts it: 日計計算 for this month, then inp金種 with today's counts; 閉じる
    ' saves the day in Denomi\<year>\<month>. Sales on two days land on their own days in Nikkei;
    ' a journal row without an amount adds nothing. Today's payment marked 収入 goes to the
    ' register's lines as 収入.
    <Fact>
    Public Sub RegisterCloseSavesDayTotalsAndCount()
        TestData.Use()
        Dim other As Date = New Date(Now.Year, Now.Month, If(Now.Day = 1, 2, 1))
        日計計算(Now.Year.ToString, Now.Month.ToString)
        Dim todayBefore As Integer = CInt(Val(Forms.inp金種.Uriage.Text))
        Dim otherBefore As Integer = CInt(Scalar("Nikkei", "SELECT 合計 FROM Nikkei WHERE 日 = @p0", other.Day.ToString))
        JournalSale(other, 9902, 3000)
        JournalSale(Today, 9902, 4200)
        Dim jurnal As String = "Jurnal\" & Now.Year & "\" & Now.Month
        Dim noAmount As Integer = CInt(Scalar(jurnal, "SELECT COUNT(*) FROM Tbl1")) + 1
        Scalar(jurnal, "INSERT INTO Tbl1 (番号, 日付, 顧客番号) VALUES (@p0, @p1, 9902)", noAmount, Today)
        Dim payment As String = "Payment\" & Now.Year & "\" & Now.Month
        Scalar(payment, "INSERT INTO T_Payment (番号, 日付, 摘要, 増減, 金額) VALUES (@p0, @p1, @p2, @p3, 800)", CInt(Scalar(payment, "SELECT COUNT(*) FROM T_Payment")) + 1, Today, "締め 雑収入", "収入")

        日計計算(Now.Year.ToString, Now.Month.ToString)
        Scalar(jurnal, "DELETE FROM Tbl1 WHERE 番号 = @p0", noAmount)
        Assert.Equal("収入", CStr(Scalar("ReziSyuusi", "SELECT 収支 FROM Syuusi WHERE 摘要 = @p0", "締め 雑収入")))
        Forms.inp金種.Hiduke.Text = Now.ToString("yyyy/MM/dd")
        Forms.inp金種.Show()
        Assert.Equal(todayBefore + 4200, CInt(Val(Forms.inp金種.Uriage.Text)))
        Assert.Equal(otherBefore + 3000, CInt(Scalar("Nikkei", "SELECT 合計 FROM Nikkei WHERE 日 = @p0", other.Day.ToString)))
        Forms.inp金種.Start1.Text = "2"
        Forms.inp金種.Final1.Text = "3"
        Forms.inp金種.Final10.Text = "4200"
        Forms.inp金種.Button1.PerformClick()
        Assert.Equal("34200", Forms.inp金種.締め合計金額.Text)

        ' 印刷 with no printer chosen prints the captured count to the default printer (PDF): a page
        ' that holds the form's image.
        Assert.Matches(ImagePage, PrintedImages(Forms.inp金種.印刷))

        Dim t As New Timer
        DeclineMsgBoxes(t)
        Forms.inp金種.保存.PerformClick()
        t.Stop()

        Dim denomi As String = "Denomi\" & Now.Year & "\" & Now.Month
        Assert.Equal(34200, CInt(Scalar(denomi, "SELECT 締め合計金額 FROM Denomi WHERE 日付 = @p0", Now.Day.ToString)))
    End Sub

    ' 月別売上表示 behind LoginForm (empty password by default): 会計 sums the month's journal.
    <Fact>
    Public Sub MonthlySalesShowJournalTotals()
        TestData.Use()
        Dim jurnal As String = "Jurnal\" & Now.Year & "\" & Now.Month
        日計計算(Now.Year.ToString, Now.Month.ToString)
        JournalSale(Today, 9903, 2500)
        Dim sum As Integer = CInt(Scalar(jurnal, "SELECT SUM(合計金額) FROM Tbl1"))

        LogIn("月別売上表示")
        Dim k = Forms.会計
        Assert.Equal(sum, CInt(Val(k.DGV2.Item(k.DGV.ColumnCount - 1 - M_設定.KingakuArea - 1, 0).Value)))

        ' 日計 lists the day totals of the month in Data日計, one row a day.
        Dim todaySum As Integer = CInt(Scalar(jurnal, "SELECT SUM(合計金額) FROM Tbl1 WHERE 日付 >= @p0 AND 日付 < @p1", Today, Today.AddDays(1)))
        k.日計.PerformClick()
        Assert.Equal(todaySum, CInt(Forms.Data日計.DGV(1, Now.Day - 1).Value))
        ' 月の変更 computes the month again and shows it.
        JournalSale(Today, 9903, 700)
        Forms.Data日計.Sel_Month.PerformClick()
        Assert.Equal(todaySum + 700, CInt(Forms.Data日計.DGV(1, Now.Day - 1).Value))
        ' ＋ on the year, then 月の変更: that month has no journal, so no sales on any day, and next
        ' month's opening carry (this month's balance) stays.
        Dim nextMonth As String = "Jurnal\" & Today.AddMonths(1).Year & "\" & Today.AddMonths(1).Month
        Dim carried = Scalar(nextMonth, "SELECT 先月繰越 FROM T_繰越 WHERE id = 1")
        Forms.Data日計.NenP.PerformClick()
        Forms.Data日計.Sel_Month.PerformClick()
        Assert.Equal(0, CInt(Forms.Data日計.DGV(1, Now.Day - 1).Value))
        Assert.Equal(carried, Scalar(nextMonth, "SELECT 先月繰越 FROM T_繰越 WHERE id = 1"))
        ' That month leaves today's count sheet (inp金種) as this month's computation set it, and its
        ' payment on today's day number stays out of today's register lines.
        日計計算(Now.Year.ToString, Now.Month.ToString)
        Dim sheet = {Forms.inp金種.Uriage.Text, Forms.inp金種.Syuunyuu.Text, Forms.inp金種.Tukizime.Text}
        Dim later As String = "Payment\" & Today.AddYears(1).Year & "\" & Today.AddYears(1).Month
        Scalar(later, "INSERT INTO T_Payment (番号, 日付, 摘要, 増減, 金額) VALUES (@p0, @p1, @p2, @p3, 800)", CInt(Scalar(later, "SELECT COUNT(*) FROM T_Payment")) + 1, Today.AddYears(1), "一年後 雑収入", "収入")
        Forms.Data日計.Sel_Month.PerformClick()
        Assert.Equal(sheet, {Forms.inp金種.Uriage.Text, Forms.inp金種.Syuunyuu.Text, Forms.inp金種.Tukizime.Text})
        Assert.Null(Scalar("ReziSyuusi", "SELECT 収支 FROM Syuusi WHERE 摘要 = @p0", "一年後 雑収入"))
    End Sub

    ' 月報 splits each line between the register staff and the assistant by 按分 (30 %): the
    ' assistant's block gets 600 of a 2000 line. The assistant is the 30th staff member. Staff 1's
    ' sales have a block of that name (not 担当なし's).
    <Fact>
    Public Sub MonthlyStaffReportGivesAssistantShare()
        TestData.Use()
        Scalar("WebRsvCfg", "UPDATE T_スタッフ SET スタッフ名 = @p0 WHERE 番号 = 30", "月報 アシスト")
        Scalar("WebRsvCfg", "UPDATE T_スタッフ SET スタッフ名 = @p0 WHERE 番号 = 1", "月報 一番")
        Try
            ReadStuff()
            Forms.inpレジ.Show()
            Forms.inpレジ.Hide()
            日計計算(Now.Year.ToString, Now.Month.ToString)
            JournalSale(Today, 9905, 2000)
            Dim jurnal As String = "Jurnal\" & Now.Year & "\" & Now.Month
            Scalar(jurnal, "UPDATE Tbl1 SET Assist1 = @p0 WHERE 顧客番号 = 9905", "月報 アシスト")
            JournalSale(Today, 9907, 3000)
            Scalar(jurnal, "UPDATE Tbl1 SET Syutantou = @p0 WHERE 顧客番号 = 9907", "月報 一番")

            LogIn("月別売上表示")
            Forms.会計.按分.Text = "30"
            Forms.会計.月報.PerformClick()

            Dim g = Forms.会計.DGV_Tantou
            Dim r = Enumerable.Range(0, g.RowCount).First(Function(i) Convert.ToString(g(0, i).Value) = "月報 アシスト")
            Assert.Equal("アシ計", CStr(g(1, r + 4).Value))
            Assert.Equal(600, CInt(g(3, r + 4).Value))
            Dim one = Enumerable.Range(0, g.RowCount).First(Function(i) Convert.ToString(g(0, i).Value) = "月報 一番")
            Assert.Equal(3000, CInt(g(2, one).Value))

            ' 月報印刷 prints the report as a capture of the form on the default printer (PDF), and
            ' the grids get their colours back.
            Dim alt = Forms.会計.DGV2.AlternatingRowsDefaultCellStyle.BackColor
            Assert.Matches(ImagePage, PrintedImages(Forms.会計.月報印刷))
            Assert.True(Forms.会計.Enabled)
            Assert.Equal(alt, Forms.会計.DGV2.AlternatingRowsDefaultCellStyle.BackColor)
        Finally
            Scalar("WebRsvCfg", "UPDATE T_スタッフ SET スタッフ名 = '' WHERE 番号 IN (1, 30)")
        End Try
    End Sub

    ' 再来店率: a click on a staff name in ReVisitRate counts this month's journal: customers and
    ' those not back yet (未来店).
    <Fact>
    Public Sub ReturnVisitRateCountsTheMonth()
        TestData.Use()
        Dim jurnal As String = "Jurnal\" & Now.Year & "\" & Now.Month
        日計計算(Now.Year.ToString, Now.Month.ToString)
        JournalSale(Today, 9906, 1000)
        Scalar(jurnal, "UPDATE Tbl1 SET 来店未来店 = @p0 WHERE 顧客番号 = 9906", "未来店")
        LogIn("月別売上表示")
        Forms.会計.再来店率.PerformClick()

        Dim f = Forms.ReVisitRate
        Assert.Equal("担当なし", CStr(f.DGV(0, 0).Value))
        ' The mouse's button down and up on the name (20 pixels in), through the grid's window
        ' procedure.
        Dim y = f.DGV.GetRowDisplayRectangle(0, False).Y + 5
        For Each msg In {&H201, &H202}
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.DGV, {Message.Create(f.DGV.Handle, msg, New IntPtr(If(msg = &H201, 1, 0)), New IntPtr(y << 16 Or 20))})
        Next
        Assert.Equal(Now.Year & "/" & Now.Month, CStr(f.DgvReVisit(0, 0).Value))
        Assert.Equal(CInt(Scalar(jurnal, "SELECT COUNT(*) FROM Tbl1")), CInt(f.DgvReVisit(1, 0).Value))
        Assert.Equal(CInt(Scalar(jurnal, "SELECT COUNT(*) FROM Tbl1 WHERE 来店未来店 = @p0", "未来店")), CInt(f.DgvReVisit(4, 0).Value))
    End Sub

    ' 再来店率's 印　刷 with no printer chosen: its preview (closed here) draws the page on the default
    ' printer, and the top bar with 閉じる is back after it.
    <Fact>
    Public Sub ReturnVisitRatePrintsOnTheDefaultPrinter()
        TestData.Use()
        Global.Carte.My.MySettings.Default.ReVisitRate_Prn_Name = ""
        LogIn("月別売上表示")
        Forms.会計.再来店率.PerformClick()
        Dim f = Forms.ReVisitRate
        Dim pages As Integer = 0
        AddHandler f.PrintDocument1.PrintPage, Sub() pages += 1
        Dim t As New Timer With {.Interval = 500}
        AddHandler t.Tick, Sub()
                               For Each p In Application.OpenForms.OfType(Of PrintPreviewDialog)().ToList()
                                   p.Close()
                               Next
                           End Sub
        t.Start()
        f.PrintForm.PerformClick()
        t.Stop()
        Assert.Equal(1, pages)
        Assert.True(f.MenuStrip1.Visible)
    End Sub

    ' 支払/領収: Inp支出 records a payment in Payment\<year>\<month> and offers the name again.
    <Fact>
    Public Sub PaymentIsRecordedAndSuggested()
        TestData.Use()
        Dim f = Forms.Inp支出
        f.Title.Text = "領収処理"
        f.Show()
        f.領収名.Text = "文具のマルイ"
        f.増減.Text = ""
        f.増減.PerformClick()
        f.増減.PerformClick()
        Assert.Equal("支出", Trim(f.増減.Text))
        f.金額.Text = "1280"
        f.保存.PerformClick()

        Dim payment As String = "Payment\" & Now.Year & "\" & Now.Month
        Assert.Equal("1280", CStr(Scalar(payment, "SELECT 金額 FROM T_Payment WHERE 摘要 = @p0", "文具のマルイ")))
        DGV候補表示(f.Name, "領収名", "マルイ")
        Assert.Equal("文具のマルイ", CStr(f.DGV(0, 0).Value))

        ' 月別収支表示 lists it in 会計.
        LogIn("月別収支表示")
        Dim grid = Forms.会計.DGV_Syuusi
        Assert.Contains("文具のマルイ", Enumerable.Range(0, grid.RowCount).Select(Function(r) CStr(grid.Item(2, r).Value)))
    End Sub

    ' A receipt of last month, picked in 会計's 収支 list and corrected (領収訂正), is rewritten in
    ' last month's file; this month's row of the same number stays.
    <Fact>
    Public Sub CorrectedReceiptStaysInItsMonth()
        TestData.Use()
        Dim last = Today.AddMonths(-1)
        For Each d In {last, Today}
            If Not IO.File.Exists(M_設定.PaymentDir & d.Year & "\" & d.Month & ".mdf") Then 領収ファイル作成(d.Year & "\" & d.Month)
            Scalar("Payment\" & d.Year & "\" & d.Month, "DELETE FROM T_Payment WHERE 番号 = 901")
            Scalar("Payment\" & d.Year & "\" & d.Month, "INSERT INTO T_Payment (番号, 日付, 摘要, 増減, 金額) VALUES (901, @p0, @p1, '支出', 500)", d, "訂正 " & d.Month)
        Next
        LogIn("月別収支表示")
        Dim k = Forms.会計
        k.Nen.Text = last.Year.ToString
        k.Tuki.Text = last.Month.ToString
        k.支払表示_Click(Nothing, Nothing)
        Dim r = Enumerable.Range(0, k.DGV_Syuusi.RowCount).First(Function(i) CStr(k.DGV_Syuusi(2, i).Value) = "訂正 " & last.Month)
        GetType(会計).GetMethod("DGV_Syuusi_CellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(k, {k.DGV_Syuusi, New DataGridViewCellEventArgs(2, r)})
        Forms.Inp支出.金額.Text = "600"
        Forms.Inp支出.保存.PerformClick()

        Assert.Equal(600, CInt(Scalar("Payment\" & last.Year & "\" & last.Month, "SELECT 金額 FROM T_Payment WHERE 番号 = 901")))
        Assert.Equal(500, CInt(Scalar("Payment\" & Now.Year & "\" & Now.Month, "SELECT 金額 FROM T_Payment WHERE 番号 = 901")))
    End Sub

    ' Data商品: a product found by its barcode is sold: its price goes onto the register line set
    ' in 商品販売番号 and its stock goes down by one.
    <Fact>
    Public Sub GoodsSaleAddsToRegisterAndLowersStock()
        TestData.Use()
        Scalar("STOCK", "DELETE FROM Goods WHERE 商品名 = @p0", "トリートメントR9")
        Scalar("STOCK", "INSERT INTO Goods (番号, コード, 商品名, 売価, 原価, 在庫数, 販売数) VALUES (9904, '4900000099041', @p0, 2400, 1000, 5, 0)", "トリートメントR9")
        NewCustomer(9904, "商品 花子")
        Forms.Data履歴.Show()
        Forms.inpレジ.Show()
        Forms.inpレジ.商品販売番号.Text = "10"
        ' A line number outside 1-30 is refused (line 0 has no amount to sell into).
        Forms.inpレジ.inp商品販売番号.Text = "0"
        AnswerNextBox("OK")
        PressEnter(Forms.inpレジ.inp商品販売番号)
        Assert.Equal("10", Forms.inpレジ.商品販売番号.Text)
        Forms.Data商品.Show()
        Forms.Data商品.Inp.Text = "4900000099041"
        Forms.Data商品.検索.PerformClick()

        Assert.Equal(4, CInt(Scalar("STOCK", "SELECT 在庫数 FROM Goods WHERE 商品名 = @p0", "トリートメントR9")))
        Assert.Equal(2400, CInt(Scalar("Account", "SELECT kingaku10 FROM Tbl0 WHERE 番号 = @p0", 9904)))
    End Sub

    ' 売上印刷's journal pages: 25 receipts make two pages; each 番号 stands beside its own customer,
    ' and page 2 holds only receipts 21-25.
    <Fact>
    Public Sub SalesPrintPagesHoldTheirOwnReceipts()
        TestData.Use()
        LogIn("月別売上表示")
        Dim k = Forms.会計
        If Not IO.File.Exists(M_設定.JurnalDir & "2001\1.mdf") Then ジャーナル作成(2001, 1)
        Scalar("Jurnal\2001\1", "DELETE FROM Tbl1")
        For i = 1 To 25
            JournalSale(New Date(2001, 1, 10), 9000 + i, 100)
        Next
        Scalar("Jurnal\2001\1", "UPDATE Tbl1 SET 氏名 = N'印刷'")
        k.Nen.Text = "2001" : k.Tuki.Text = "1" : k.Page.Text = "1"
        Dim pages As New List(Of List(Of String))
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.OfType(Of PrintPreviewDialog).ToList()
                                   pages.Add(Enumerable.Range(0, k.DGV_Goukei.RowCount).Where(Function(r) Convert.ToString(k.DGV_Goukei(0, r).Value) <> "").
                                       Select(Function(r) CStr(k.DGV_Goukei(0, r).Value & "=" & k.DGV_Goukei(3, r).Value)).ToList())
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        k.印刷用集計表示()
        t.Stop()
        Assert.All(pages(0).Concat(pages(1)), Sub(p) Assert.Equal(CStr(9000 + CInt(p.Split("="c)(0))), p.Split("="c)(1)))
        Assert.All(pages(1), Sub(p) Assert.True(CInt(p.Split("="c)(0)) > 20, p))
    End Sub
    ' 日付 on a day with no saved count shows an empty sheet.
    <Fact>
    Public Sub CountSheetOfDayWithoutRowIsEmpty()
        TestData.Use()
        Dim f = Forms.inp金種
        f.Show()
        f.日付.Value = New Date(2001, 1, 5)
        Assert.Equal("", f.Uriage.Text)
        Assert.Equal("", f.Tukihazime.Text)
        f.日付.Value = Today
    End Sub
End Class
