Imports System.Data.SqlClient
Imports System.Reflection
Imports Carte

Public Class CustomerTests
    ' Customers 8801-8809 and zips 8880881-8880882 belong to these tests.

    Private Shared Sub Customer(no As Integer, name As String, kana As String, tel As String, mail As String)
        Scalar("顧客データ", "DELETE FROM T_顧客情報 WHERE 番号 = @p0", no)
        Scalar("顧客データ", "INSERT INTO T_顧客情報 (番号, 名前, なまえ, 電話1, メール1) VALUES (@p0, @p1, @p2, @p3, @p4)", no, name, kana, tel, mail)
    End Sub

    ' Carte as the README starts it: カルテ shown with the AppDir setting set.
    Private Shared Sub StartCarte()
        TestData.Use()
        If Not Forms.カルテ.Visible Then Forms.カルテ.Show()
    End Sub

    ' A key typed in a box or a click on a control, raised as the user's input raises it.
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' The start with a data folder set shows the main window with the customer pane (460x170, the
    ' anchor of the layout) and the panes around it.
    <Fact>
    Public Sub StartShowsCustomerPaneAndPanes()
        StartCarte()
        Assert.Same(Forms.カルテ, Forms.Data顧客.MdiParent)
        Assert.True(Forms.Data顧客.Visible)
        Assert.Equal(New System.Drawing.Size(460, 170), Forms.Data顧客.Size)
        Assert.True(Forms.Data履歴.Visible And Forms.Dataカット.Visible And Forms.Data家族.Visible)
    End Sub

    ' 会計 › 会計 (F11) puts the register in Dataカット's place, no wider than the room left of the
    ' memo pane, so that 保存 and 中止 at the right end of its bars are not under that pane. 中止
    ' shows the cut pane again, which covers no pane beside it either.
    <Fact>
    Public Sub RegisterFitsLeftOfMemoPane()
        StartCarte()
        Forms.カルテ.レジ.PerformClick()
        Assert.InRange(Forms.inpレジ.Right, 1, Forms.Dataメモ.Left)
        Forms.inpレジ.中止.PerformClick()
        Assert.InRange(Forms.Dataカット.Right, 1, Forms.Dataパーマ.Left)
    End Sub

    ' 会計 › 月別売上表示 (LoginForm, empty password) takes the register out of カルテ's MDI area; a
    ' click on a journal row opens that receipt in it, and an amount changed there is saved into
    ' that journal row. As Carte's start does under Mono, the exceptions that Mono's MDI manager
    ' throws while the register is resized are only written out.
    <Fact>
    Public Sub JournalRowEditedFromMonthlySales()
        StartCarte()
        Dim goOn As Threading.ThreadExceptionEventHandler = Sub(s, t) Console.Error.WriteLine(t.Exception)
        AddHandler Application.ThreadException, goOn
        日計計算(Now.Year.ToString, Now.Month.ToString)
        JournalSale(Today, 8807, 5000)
        Dim jurnal As String = "Jurnal\" & Now.Year & "\" & Now.Month
        Scalar(jurnal, "UPDATE Tbl1 SET 来店回数 = 1 WHERE 顧客番号 = 8807")
        LogIn("月別売上表示")
        Dim k = Forms.会計
        Dim r = Enumerable.Range(0, k.DGV.RowCount).First(Function(i) Convert.ToString(k.DGV(2, i).Value) = "8807")
        GetType(会計).GetMethod("DGV_CellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(k, {k.DGV, New DataGridViewCellEventArgs(4, r)})
        Dim f = Forms.inpレジ
        Assert.Equal("5000", Trim(f.金額(1).Text))
        Raise(f.金額(1), "OnClick", EventArgs.Empty)
        f.inp金額.Text = "6000"
        PressEnter(f.inp金額)
        f.保存.PerformClick()
        Assert.Equal(6000, CInt(Scalar(jurnal, "SELECT kingaku1 FROM Tbl1 WHERE 顧客番号 = @p0", 8807)))
        RemoveHandler Application.ThreadException, goOn
    End Sub

    ' 顧客データ › 新規/修正 gives inp顧客 an unused number; a name already used warns, the zip fills
    ' the address from T_Zip, and 保存 stores the customer and shows it in Data顧客; a customer
    ' loaded again by its number is edited without losing its visit count.
    <Fact>
    Public Sub NewCustomerIsSavedFromInp顧客()
        StartCarte()
        Customer(8801, "同名 花子", "どうめい はなこ", "", "")
        Scalar("郵便番号", "DELETE FROM T_Zip WHERE 番号 = @p0", "8880881")
        Scalar("郵便番号", "INSERT INTO T_Zip (番号, 県, 市, 町) VALUES (@p0, @p1, @p2, @p3)", "8880881", "東京都", "港区", "芝公園")

        Forms.カルテ.新規修正.PerformClick()
        Dim no As Integer = Val(Forms.inp顧客.No.Text)
        Assert.True(no > 0)
        Dim warning As String = ""
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If f.Modal Then warning = f.Text : f.Close() : Exit For
                                    Next
                                End Sub
        closer.Start()
        Forms.inp顧客.名前.Text = "同名 花子"
        PressEnter(Forms.inp顧客.名前)
        closer.Stop()
        Assert.Equal("同姓同名あり", warning)
        Forms.inp顧客.なまえ.Text = "どうめい はなこ"
        Forms.inp顧客.Zip.Text = "8880881"
        PressEnter(Forms.inp顧客.Zip)
        Assert.Equal("東京都 港区 芝公園", Forms.inp顧客.市町村.Text)
        ' A town typed in 市町村 with one match: its address and its zip.
        Scalar("郵便番号", "DELETE FROM T_Zip WHERE 番号 = @p0", "8880882")
        Scalar("郵便番号", "INSERT INTO T_Zip (番号, 県, 市, 町) VALUES (@p0, @p1, @p2, @p3)", "8880882", "東京都", "港区", "芝試験町")
        Forms.inp顧客.市町村.Text = "芝試験町"
        PressEnter(Forms.inp顧客.市町村)
        Assert.Equal({"東京都 港区 芝試験町", "8880882"}, {Forms.inp顧客.市町村.Text, Forms.inp顧客.Zip.Text})
        Forms.inp顧客.Zip.Text = "8880881"
        PressEnter(Forms.inp顧客.Zip)
        Forms.inp顧客.番地.Text = "4-2-8"
        Forms.inp顧客.電話番号1.Text = "03-8880-0881"
        Forms.inp顧客.メール1.Text = "hanako@example.jp"
        Forms.inp顧客.昭和.PerformClick()
        Forms.inp顧客.年.Text = "50"
        Forms.inp顧客.月.Text = "4"
        Forms.inp顧客.日.Text = "10"
        Forms.inp顧客.保存.PerformClick()

        Assert.Equal("東京都 港区 芝公園", Scalar("顧客データ", "SELECT 住所1 FROM T_顧客情報 WHERE 番号 = @p0", no))
        Assert.Equal("03-8880-0881", Scalar("顧客データ", "SELECT 電話1 FROM T_顧客情報 WHERE 番号 = @p0", no))
        Assert.Equal(50, CInt(Scalar("顧客データ", "SELECT 誕生年 FROM T_顧客情報 WHERE 番号 = @p0", no)))
        Assert.Equal("同名 花子", Forms.Data顧客.名前.Text)
        Assert.Equal("hanako@example.jp", Forms.Data顧客.メール.Text)

        ' Edited: the number typed in inp顧客 loads the customer, and 保存 keeps its visits.
        Scalar("顧客データ", "UPDATE T_顧客情報 SET 来店回数 = 3 WHERE 番号 = @p0", no)
        Forms.カルテ.新規修正.PerformClick()
        Forms.inp顧客.No.Text = no
        PressEnter(Forms.inp顧客.No)
        Assert.Equal("4-2-8", Forms.inp顧客.番地.Text)
        Forms.inp顧客.番地.Text = "4-2-9"
        Forms.inp顧客.保存.PerformClick()
        Assert.Equal("4-2-9", Scalar("顧客データ", "SELECT 住所2 FROM T_顧客情報 WHERE 番号 = @p0", no))
        Assert.Equal(3, CInt(Scalar("顧客データ", "SELECT 来店回数 FROM T_顧客情報 WHERE 番号 = @p0", no)))

        ' A number whose row holds only the number (新規 left without 保存) loads empty fields, not
        ' the previous customer's.
        Scalar("顧客データ", "DELETE FROM T_顧客情報 WHERE 番号 = 8809")
        Scalar("顧客データ", "INSERT INTO T_顧客情報 (番号) VALUES (8809)")
        Forms.inp顧客.No.Text = "8809"
        PressEnter(Forms.inp顧客.No)
        Scalar("顧客データ", "DELETE FROM T_顧客情報 WHERE 番号 = 8809")
        Assert.Equal("", Forms.inp顧客.番地.Text)
    End Sub

    ' 新規/修正 twice in a row offers an unused number each time, so two new customers are two rows.
    <Fact>
    Public Sub TwoNewCustomersAreTwoRows()
        StartCarte()
        Dim nos As New List(Of Integer)
        For Each name In {"新規 一子", "新規 二子"}
            Forms.カルテ.新規修正.PerformClick()
            nos.Add(Val(Forms.inp顧客.No.Text))
            Forms.inp顧客.名前.Text = name
            Forms.inp顧客.保存.PerformClick()
        Next
        Assert.Equal("新規 一子", Scalar("顧客データ", "SELECT 名前 FROM T_顧客情報 WHERE 番号 = @p0", nos(0)))
        Assert.Equal("新規 二子", Scalar("顧客データ", "SELECT 名前 FROM T_顧客情報 WHERE 番号 = @p0", nos(1)))
    End Sub

    ' A 新規/修正 left by 中断 leaves its number unused, and the next 新規/修正 offers it again (here
    ' with no unused number left before, so the first one is a new row).
    <Fact>
    Public Sub NumberLeftUnusedIsOfferedAgain()
        StartCarte()
        Scalar("顧客データ", "UPDATE T_顧客情報 SET 名前 = @p0 WHERE 名前 = ''", "使用 済子")
        Forms.カルテ.新規修正.PerformClick()
        Dim no As String = Forms.inp顧客.No.Text
        Forms.inp顧客.中断.PerformClick()
        Forms.カルテ.新規修正.PerformClick()
        Assert.Equal(no, Forms.inp顧客.No.Text)
        Forms.inp顧客.中断.PerformClick()
    End Sub

    ' A click on a row of 同姓同名あり's list stops the entry unsaved and shows that customer's chart.
    <Fact>
    Public Sub SameNameRowOpensItsChart()
        StartCarte()
        Customer(8808, "同名 八子", "どうめい やこ", "", "")
        Forms.カルテ.新規修正.PerformClick()
        Dim no As Integer = Val(Forms.inp顧客.No.Text)
        AnswerNextBox("OK")
        Forms.inp顧客.名前.Text = "同名 八子"
        PressEnter(Forms.inp顧客.名前)
        GetType(inp顧客).GetMethod("DGV_CellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.inp顧客, {Forms.inp顧客.DGV, New DataGridViewCellEventArgs(1, 0)})
        Assert.False(Forms.inp顧客.Visible)
        Assert.Equal("8808", Forms.Data顧客.No.Text)
        Assert.Equal("同名 八子", Forms.Data顧客.名前.Text)
        Assert.Equal("", Scalar("顧客データ", "SELECT 名前 FROM T_顧客情報 WHERE 番号 = @p0", no))
    End Sub

    ' Opening another customer shows its own cloak numbers and leaves every cloak row as it was.
    <Fact>
    Public Sub OpeningCustomerKeepsCloakRows()
        StartCarte()
        Customer(8805, "札 五郎", "ふだ ごろう", "", "")
        Customer(8806, "札 六郎", "ふだ ろくろう", "", "")
        Scalar("Cloak", "DELETE FROM Tbl1 WHERE 番号 IN (8805, 8806)")
        Forms.Data顧客.No.Text = "8805"
        PressEnter(Forms.Data顧客.No)
        Forms.Dataタイマー.荷物1.Text = "12"
        Forms.Dataタイマー.荷物2.Text = "34"
        Forms.Data顧客.No.Text = "8806"
        PressEnter(Forms.Data顧客.No)
        Assert.Equal("", Forms.Dataタイマー.荷物2.Text)
        Assert.IsType(Of DBNull)(Scalar("Cloak", "SELECT 荷物2 FROM Tbl1 WHERE 番号 = 8806"))
        Assert.Equal("34", Scalar("Cloak", "SELECT 荷物2 FROM Tbl1 WHERE 番号 = 8805"))
    End Sub

    ' Enter in Data顧客's boxes: several hits are listed, one hit opens that chart, whose family pane
    ' lists the customers sharing its first phone number; the last four digits are tried when the
    ' whole number finds nobody.
    <Fact>
    Public Sub SearchFromCustomerPane()
        StartCarte()
        Customer(8802, "検索 一郎", "けんさく いちろう", "045-888-0802", "ichiro@example.jp")
        Customer(8803, "検索 二郎", "けんさく じろう", "045-888-0802", "jiro@example.jp")

        Forms.Data顧客.名前.Text = "検索 "
        PressEnter(Forms.Data顧客.名前)
        Assert.Equal(2, Forms.Data顧客.DGV.Rows.Count)
        Assert.Equal("2 件", Forms.Data顧客.ListNum.Text)

        Forms.Data顧客.メール.Text = "jiro@example.jp"
        PressEnter(Forms.Data顧客.メール)
        Assert.Equal("8803", Forms.Data顧客.No.Text)
        Assert.Equal("検索 二郎", Forms.Data顧客.名前.Text)
        Assert.Equal(" 2 件", Forms.Data家族.件数.Text)

        Forms.Data顧客.電話番号.Text = "011-111-0802"
        PressEnter(Forms.Data顧客.電話番号)
        Assert.Equal(2, Forms.Data顧客.DGV.Rows.Count)

        ' Found by its last four digits alone, the number goes into the phone history as typed.
        Customer(8808, "検索 八郎", "けんさく はちろう", "099-777-8808", "")
        Forms.Data顧客.電話番号.Text = "0997778808"
        PressEnter(Forms.Data顧客.電話番号)
        Assert.Equal("8808", Forms.Data顧客.No.Text)
        Assert.Equal("0997778808", Forms.Data履歴.Tel(1).Text)
    End Sub

    ' A number clicked in Data履歴's phone history is searched as it stands (leading 0 and hyphens
    ' kept) and opens that customer's chart.
    <Fact>
    Public Sub PhoneHistoryOpensChart()
        StartCarte()
        Customer(8804, "履歴 三郎", "りれき さぶろう", "03-8880-0804", "")

        Forms.Data履歴.Tel(1).Text = "03-8880-0804"
        Raise(Forms.Data履歴.Tel(1), "OnClick", EventArgs.Empty)
        Assert.Equal("8804", Forms.Data顧客.No.Text)
        Assert.Equal("履歴 三郎", Forms.Data顧客.名前.Text)
    End Sub

    ' Enter in なまえ: a reading typed in hiragana finds the one stored in half-width katakana (SQL
    ' Server's Japanese collation), and not one that differs by a voiced mark (ダ is not タ).
    <Fact>
    Public Sub KanaSearchIgnoresKanaTypeAndWidth()
        StartCarte()
        Customer(8805, "仮名 一子", "ｶﾅﾀﾞ ｲﾁｺ", "", "")
        Customer(8806, "仮名 二子", "かなた にこ", "", "")
        Forms.Data顧客.なまえ.Text = "かなだ"
        PressEnter(Forms.Data顧客.なまえ)
        Assert.Equal("8805", Forms.Data顧客.No.Text)
    End Sub

End Class
