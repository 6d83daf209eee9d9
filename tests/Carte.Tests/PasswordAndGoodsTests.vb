Imports Carte

Public Class PasswordAndGoodsTests
    ' ChgPassword stores the new password so that LoginForm's check
    ' (DecryptString(My.Settings.PassWord, pswd1) = typed text) accepts it and refuses the old one.
    <Fact>
    Public Sub ChangedPasswordOpensLoginAndOldOneNoLonger()
        Dim settings = Global.Carte.My.MySettings.Default
        Dim saved As String = settings.PassWord
        Dim old As String = DecryptString(saved, M_設定.pswd1)
        Try
            Dim f As New ChgPassword
            f.Show()
            f.Password.Text = old
            f.NewPassword.Text = old & "new"
            f.NewPassword2.Text = old & "new"
            f.OK.PerformClick()
            Assert.True(DecryptString(settings.PassWord, M_設定.pswd1) = old & "new")
            Assert.False(DecryptString(settings.PassWord, M_設定.pswd1) = old)
        Finally
            settings.PassWord = saved
            settings.Save()
        End Try
    End Sub

    ' A goods item registered in inp商品 (新規, fields, 保存) is found again in STOCK.Goods.
    <Fact>
    Public Sub RegisteredGoodsIsInStock()
        TestData.Use()

        Dim f As New inp商品
        f.Show()
        f.登録.PerformClick()
        f.コード.Text = "4901234567894"
        f.商品名.Text = "ヘアオイル"
        f.原価.Text = "800"
        f.売価.Text = "1500"
        f.在庫数.Text = "5"
        f.保存.PerformClick()
        f.Close()

        Assert.Equal(1500, CInt(Scalar("STOCK", "SELECT 売価 FROM Goods WHERE 商品名 = @p0", "ヘアオイル")))
    End Sub

    ' Data商品's search makes the typed name half-width and leaves the rest to SQL Server's Japanese
    ' collation: hiragana finds the names stored in full- and in half-width katakana.
    <Fact>
    Public Sub GoodsSearchIgnoresKanaTypeAndWidth()
        TestData.Use()
        Scalar("STOCK", "DELETE FROM Goods WHERE 番号 IN (8221, 8222)")
        Scalar("STOCK", "INSERT INTO Goods (番号, 商品名, 売価) VALUES (8221, @p0, 1200), (8222, @p1, 900)", "ツヤシャンプー", "ﾂﾔｼｬﾝﾌﾟｰ詰替")
        Forms.Data商品.Show()
        Forms.Data商品.Inp.Text = "つやしゃんぷー"
        PressEnter(Forms.Data商品.Inp)
        Assert.Equal(2, Forms.Data商品.DGV.Rows.Count)
    End Sub

End Class
