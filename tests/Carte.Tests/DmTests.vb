Imports System.Data.SqlClient
Imports System.IO
Imports Carte

Public Class DmTests
    ' Customers 8101-8109 belong to these tests. Printing goes to the CUPS PDF printer "PDF", whose
    ' files land in ~/PDF; mail goes to the SMTP stand-in (port $SMTPSTANDIN_PORT, else 2525).

    ' A customer as inp顧客 saves one, with a last visit lastVisit days ago as the register posts it.
    Private Shared Sub NewCustomer(no As Integer, name As String, zip As String, mail As String, lastVisit As Integer, birthMonth As Integer, birthDay As Integer)
        Dim visit As Date = Today.AddDays(-lastVisit)
        Scalar("顧客データ", "DELETE FROM T_顧客情報 WHERE 番号 = @p0", no)
        Scalar("顧客データ", "INSERT INTO T_顧客情報 (番号, 名前, 郵便番号, 住所1, 住所2, メール1, 誕生日元号, 誕生年, 誕生月, 誕生日, 前回来店日, 前回来店日day, 来店回数, ポイント) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, 1, 0)",
               no, name, zip, "東京都港区芝公園", no & "-1", mail, "昭和", 50, birthMonth, birthDay, visit, visit.Day)
        Scalar("DM", "DELETE FROM T_DM WHERE 番号 = @p0", no)
        Scalar("Account", "DELETE FROM Tbl1 WHERE 番号 = @p0", no)
        Scalar("Account", "INSERT INTO Tbl1 (番号, 日付) VALUES (@p0, @p1)", no, visit)
    End Sub

    ' The PDF printed since a moment whose text contains what.
    Private Shared Function PrintedPdf(since As Date, what As String) As String
        Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        For i = 1 To 60
            If Directory.Exists(dir) Then
                For Each pdf In New DirectoryInfo(dir).GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= since)
                    If Run("pdftotext", "-raw """ & pdf.FullName & """ -").Contains(what) Then Return pdf.FullName
                Next
            End If
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    ' The text of that page, read back from the PDF.
    Private Shared Function Printed(since As Date, what As String) As String
        Dim pdf = PrintedPdf(since, what)
        Return If(pdf = "", "", Run("pdftotext", "-raw """ & pdf & """ -"))
    End Function

    Private Shared Function Run(program As String, args As String) As String
        Dim p = Process.Start(New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return text
    End Function

    ' The black points (72 an inch) of a printed page that lie beside every word on it (each word's
    ' box reaching after points to its right): the preview picture's copy of the text, where it does
    ' not lie under the printed text.
    Private Shared Function InkBesideText(pdf As String, Optional after As Single = 2) As Integer
        Dim words = Text.RegularExpressions.Regex.Matches(Run("pdftotext", "-bbox """ & pdf & """ -"), "xMin=""(.+?)"" yMin=""(.+?)"" xMax=""(.+?)"" yMax=""(.+?)""").Cast(Of Text.RegularExpressions.Match).Select(Function(m) Drawing.RectangleF.FromLTRB(m.Groups(1).Value - 2, m.Groups(2).Value - 2, m.Groups(3).Value + after, m.Groups(4).Value + 2)).ToList()
        Dim pgm = Path.GetTempFileName()
        Run("pdftoppm", "-r 72 -gray -singlefile """ & pdf & """ " & pgm)
        Dim b = File.ReadAllBytes(pgm & ".pgm")
        Dim head = Text.Encoding.ASCII.GetString(b, 0, 20).Split({" "c, vbLf(0)})
        Dim w As Integer = head(1), start = b.Length - w * CInt(head(2))
        Return Enumerable.Range(0, b.Length - start).Count(Function(i) b(start + i) < 64 AndAlso Not words.Any(Function(r) r.Contains(i Mod w, i \ w)))
    End Function

    ' The mail the SMTP stand-in stored for an address.
    Private Shared Function Mailed(address As String) As String
        Dim dir = Environment.GetEnvironmentVariable("SMTPSTANDIN_DIR")
        For Each eml In Directory.GetFiles(dir, "*.eml")
            Dim text = File.ReadAllText(eml)
            If text.Contains("X-Envelope-To: <" & address & ">") Then Return text
        Next
        Return ""
    End Function

    Private Shared Sub Setup()
        TestData.Use()
        Global.Carte.My.MySettings.Default.DM_prn_Name = "PDF"
        Global.Carte.My.MySettings.Default.Card_prn_Name = "PDF"
        Global.Carte.My.MySettings.Default.Mail_MyMail = "salon@example.jp"
        If Not Forms.カルテ.Visible Then Forms.カルテ.Show()
    End Sub

    ' DM › 検索して印刷: the visit window (44 to 46 days ago) finds both customers, each ticked one
    ' gets an address-side postcard and a "来店日で検索" entry in T_DM.
    <Fact>
    Public Sub VisitSearchPrintsPostcardsAndLogsThem()
        Setup()
        NewCustomer(8101, "来店 一郎", "105-0011", "", 45, 1, 1)
        NewCustomer(8102, "来店 二郎", "1050012", "", 45, 1, 1)
        Dim since = Now
        Dim d = Today.AddDays(-45).Day
        Forms.DM.Show()
        Forms.DM.DMSpan1.Text = "44"
        Forms.DM.DMSpan2.Text = "46"
        Forms.DM.DMDay1.Text = d
        Forms.DM.DMDay2.Text = d
        Forms.DM.DMRaiten.PerformClick()
        Dim rows = Enumerable.Range(0, Forms.DM.DGV.RowCount).Where(Function(r) Forms.DM.DGV(0, r).Value IsNot Nothing)
        For Each r In rows
            Forms.DM.DGV(1, r).Value = (CInt(Forms.DM.DGV(0, r).Value) \ 10 = 810)
        Next
        Assert.Equal(2, rows.Count(Function(r) Forms.DM.DGV(1, r).Value))
        Forms.DM.来店周期DM印刷.PerformClick()

        Assert.Equal("来店日で検索", Scalar("DM", "SELECT 種別1 FROM T_DM WHERE 番号 = @p0", 8101))
        Assert.Equal("来店日で検索", Scalar("DM", "SELECT 種別1 FROM T_DM WHERE 番号 = @p0", 8102))
        Dim page = Printed(since, "来店 一郎 様")
        Assert.Contains("東京都港区芝公園8101-1", page.Replace(vbLf, ""))
        Assert.Contains("1 0 5 0 0 1 1", String.Join(" ", page.Where(Function(c) Char.IsDigit(c)).Take(7)))
        Assert.Contains("来店 二郎 様", Printed(since, "来店 二郎 様"))
    End Sub
    ' Setメール: the template is saved by 保存 and the server by 設 定 (My.Settings); DM › 来店促進
    ' メール送信 then mails every ticked customer through that server with the template filled in,
    ' and logs "来店促進" in T_DM.
    <Fact>
    Public Sub MailSettingsAreSavedAndUsedByVisitMail()
        Setup()
        NewCustomer(8103, "メール 三郎", "1050013", "saburo@example.jp", 50, 1, 1)
        Forms.Setメール.Show()
        Forms.Setメール.Mail.Text = "来店促進"
        Forms.Setメール.Subject.Text = "$Name$様 ご来店のお願い"
        Forms.Setメール.Body.Text = "前回のご来店は$LastVisit$($LastVisitDays$日前)でした。" & vbCrLf & "お待ちしております。"
        AnswerNextBox("OK")
        Forms.Setメール.Save.PerformClick()
        Forms.Setメール.SMTP.Text = "127.0.0.1"
        Forms.Setメール.Port.Text = If(Environment.GetEnvironmentVariable("SMTPSTANDIN_PORT"), "2525")
        Forms.Setメール.User.Text = "salon"
        Forms.Setメール.Pass.Text = "secret"
        AnswerNextBox("OK")
        Forms.Setメール.Button1.PerformClick()
        Assert.Equal("127.0.0.1", Global.Carte.My.MySettings.Default.Mail_SMTP)
        Assert.Equal("salon", Global.Carte.My.MySettings.Default.Mail_User)

        Forms.DM.Show()
        Forms.DM.DMSpan1.Text = "50"
        Forms.DM.DMSpan2.Text = "50"
        Forms.DM.DMDay1.Text = Today.AddDays(-50).Day
        Forms.DM.DMDay2.Text = Today.AddDays(-50).Day
        Forms.DM.DMRaiten.PerformClick()
        For r = 0 To Forms.DM.DGV.RowCount - 1
            Forms.DM.DGV(1, r).Value = (Forms.DM.DGV(0, r).Value IsNot Nothing AndAlso CInt(Forms.DM.DGV(0, r).Value) = 8103)
        Next
        Forms.DM.PureView.Checked = False
        Forms.DM.Send_Mail.PerformClick()

        Dim mail = Mailed("saburo@example.jp")
        Assert.Contains("X-Envelope-From: <salon@example.jp>", mail)
        Dim body = Text.Encoding.UTF8.GetString(Convert.FromBase64String(mail.Substring(mail.IndexOf(vbCrLf & vbCrLf))))
        Assert.Contains("(50日前)でした。", body)
        Assert.Contains("来店促進", CStr(Scalar("DM", "SELECT 種別1 FROM T_DM WHERE 番号 = @p0", 8103)))
    End Sub

    ' DM › 誕生日 表示 for one birth date, with only the given customers ticked, and the SMTP
    ' stand-in as Setメール's server.
    Private Shared Sub BirthdaySearch(month As Integer, day As Integer, ParamArray ticked() As Integer)
        Forms.Setメール.SMTP.Text = "127.0.0.1"
        Forms.Setメール.Port.Text = If(Environment.GetEnvironmentVariable("SMTPSTANDIN_PORT"), "2525")
        Forms.DM.Show()
        Forms.DM.DM_B_Month1.Text = month
        Forms.DM.DM_B_Month2.Text = month
        Forms.DM.DM_B_Day1.Text = day
        Forms.DM.DM_B_Day2.Text = day
        Forms.DM.DMBirth.PerformClick()
        For r = 0 To Forms.DM.DGV.RowCount - 1
            Forms.DM.DGV(1, r).Value = ticked.Contains(CInt(Forms.DM.DGV(0, r).Value))
        Next
    End Sub

    ' DM › 誕生日 表示 finds the birthday range; with its プレビュー ticked, DM_PureView shows the
    ' birthday mail and 送信して閉じる sends it and logs "誕生日" on the recipient.
    <Fact>
    Public Sub BirthdayMailIsPreviewedThenSent()
        Setup()
        NewCustomer(8104, "誕生 四郎", "1050014", "shiro@example.jp", 10, 2, 29)
        File.WriteAllText(MailDir & "誕生日.dat", "$Name$様 お誕生日おめでとうございます" & vbCrLf & "$Birth$のお誕生日に" & vbCrLf & "プレゼントをご用意しました。" & vbCrLf, Text.Encoding.GetEncoding("shift_jis"))
        BirthdaySearch(2, 29, 8104)
        Forms.DM.PureView.Checked = False
        Forms.DM.PureViewBirth.Checked = True
        Forms.DM.BirthMail.PerformClick()
        Assert.Equal("誕生 四郎様 お誕生日おめでとうございます", Forms.DM_PureView.Subject.Text)
        Assert.Contains("29日のお誕生日に", Forms.DM_PureView.Body.Text)
        Assert.Equal("", Mailed("shiro@example.jp"))

        Forms.DM_PureView.SAVE.PerformClick()
        Assert.Contains("X-Envelope-To: <shiro@example.jp>", Mailed("shiro@example.jp"))
        Assert.Equal("誕生日", Scalar("DM", "SELECT 種別1 FROM T_DM WHERE 番号 = @p0", 8104))
    End Sub

    ' カルテ › DM › 直接発行 prints the postcard of the customer shown and logs "手動発行"; so does
    ' 設定/このカルテの印刷 with setDM's 印刷.
    <Fact>
    Public Sub ShownCustomersPostcardIsPrintedAndLogged()
        Setup()
        NewCustomer(8105, "直接 五郎", "1050015", "", 20, 1, 1)
        Forms.Data顧客.No.Text = "8105"
        カルテ表示(False)
        Dim since = Now
        Forms.カルテ.直接発行ToolStripMenuItem.PerformClick()
        Assert.Contains("直接 五郎 様", Printed(since, "直接 五郎 様"))
        Assert.Equal("手動発行", Scalar("DM", "SELECT 種別1 FROM T_DM WHERE 番号 = @p0", 8105))

        ' With the 上下 box left empty (左右 filled) the postcard prints as at 0.
        since = Now
        Forms.カルテ.DM印刷設定.PerformClick()
        Forms.setDM.PrnPosX.Text = "0"
        Forms.setDM.PrnPosY.Text = ""
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                        f.Close()
                                    Next
                                End Sub
        closer.Start()
        Forms.setDM.DMPrtOut.PerformClick()
        closer.Stop()
        Global.Carte.My.MySettings.Default.DM_PosY = "0"
        Assert.Contains("直接 五郎 様", Printed(since, "直接 五郎 様"))
        Assert.Equal("手動発行", Scalar("DM", "SELECT 種別2 FROM T_DM WHERE 番号 = @p0", 8105))
    End Sub

    ' 顧客カード印字 › 番号、氏名をカードに印刷 prints the shown customer's number and name.
    <Fact>
    Public Sub CustomerCardIsPrinted()
        Setup()
        NewCustomer(8106, "カード 六郎", "1050016", "", 20, 1, 1)
        Forms.Data顧客.No.Text = "8106"
        カルテ表示(False)
        Dim since = Now
        Forms.カルテ.顧客カード印字.PerformClick()
        ' The card's 左右 and 上下 offsets are its own: the postcard's and the receipt's stay.
        Dim settings = Global.Carte.My.MySettings.Default
        Dim others = {settings.DM_PosX, settings.DM_PosY, settings.Rezi_PosX, settings.Rezi_PosY}
        Forms.setカード印字.PrnPosX.Text = "7"
        Forms.setカード印字.PrnPosY.Text = "8"
        Assert.Equal(others, {settings.DM_PosX, settings.DM_PosY, settings.Rezi_PosX, settings.Rezi_PosY})
        Forms.setカード印字.PrnPosX.Text = "0"
        Forms.setカード印字.PrnPosY.Text = "0"
        Forms.setカード印字.PureView.PerformClick()
        Dim card = Printed(since, "カード 六郎")
        Assert.Contains("8106", card)
    End Sub

    ' With no printer chosen, the postcard (A5, A4) and the card print on the default printer, each
    ' with its preview picture under the printed text (zip boxes, card lines, the text once).
    <Fact>
    Public Sub PostcardAndCardPrintTheirPictureUnderTheText()
        Setup()
        Global.Carte.My.MySettings.Default.DM_prn_Name = ""
        Global.Carte.My.MySettings.Default.Card_prn_Name = ""
        NewCustomer(8110, "下敷 十郎", "1050020", "", 20, 1, 1)
        Forms.Data顧客.No.Text = "8110"
        カルテ表示(False)
        Dim since As Date
        For Each paper In {"A5", "A4"}
            since = Now
            Forms.カルテ.DM印刷設定.PerformClick()
            Forms.setDM.prnPaper.SelectedItem = paper
            Forms.setDM.DMPrtOut.PerformClick()
            Assert.Equal(0, InkBesideText(PrintedPdf(since, "下敷 十郎 様")))
        Next
        since = Now
        Forms.カルテ.顧客カード印字.PerformClick()
        Forms.setカード印字.PureView.PerformClick()
        ' The card's picture has 様 after the name, which the card prints without it.
        Assert.Equal(0, InkBesideText(PrintedPdf(since, "下敷 十郎"), 100))
    End Sub

    ' A customer with no register record: the birthday search lists him with no last visit (表示
    ' usable again) and his birthday mail is sent.
    <Fact>
    Public Sub CustomerWithoutRegisterRecordIsFoundAndMailed()
        Setup()
        NewCustomer(8107, "記録 七郎", "1050017", "shichiro@example.jp", 10, 11, 23)
        Scalar("Account", "DELETE FROM Tbl1 WHERE 番号 = @p0", 8107)
        BirthdaySearch(11, 23, 8107)
        Forms.DM.PureViewBirth.Checked = False
        Assert.True(Forms.DM.DMBirth.Enabled)
        Dim row = Enumerable.Range(0, Forms.DM.DGV.RowCount).First(Function(r) CInt(Forms.DM.DGV(0, r).Value) = 8107)
        Assert.Equal(DBNull.Value, Forms.DM.DGV(13, row).Value)
        Forms.DM.BirthMail.PerformClick()
        Assert.Contains("X-Envelope-To: <shichiro@example.jp>", Mailed("shichiro@example.jp"))
    End Sub

    ' A birthday template of two lines (subject, one body line) gives each recipient his own text.
    <Fact>
    Public Sub ShortBirthdayTemplateIsEachRecipientsOwnText()
        Setup()
        NewCustomer(8108, "短文 八郎", "1050018", "hachiro@example.jp", 10, 11, 23)
        NewCustomer(8109, "短文 九郎", "1050019", "kuro@example.jp", 10, 11, 23)
        File.WriteAllText(MailDir & "誕生日.dat", "お誕生日おめでとうございます" & vbCrLf & "$Name$様" & vbCrLf, Text.Encoding.GetEncoding("shift_jis"))
        BirthdaySearch(11, 23, 8108, 8109)
        Forms.DM.PureViewBirth.Checked = False
        Forms.DM.BirthMail.PerformClick()
        For Each m In {"hachiro@example.jp 八郎様", "kuro@example.jp 九郎様"}
            Dim mail = Mailed(m.Split(" "c)(0))
            Assert.Contains("短文 " & m.Split(" "c)(1), Text.Encoding.UTF8.GetString(Convert.FromBase64String(mail.Substring(mail.IndexOf(vbCrLf & vbCrLf)))))
        Next
    End Sub
End Class
