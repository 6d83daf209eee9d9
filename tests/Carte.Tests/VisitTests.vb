Imports System.Data.SqlClient
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports Carte

Public Class VisitTests
    ' Customers 8851-8859 and zip 1050011 belong to these tests.

    ' Job 4: a cut visit entered through Dataカット 記入 and Inpカット 保存 goes on top of five stored
    ' visits (newest first, the oldest dropped); deleting it (CutDataDel, which 一つ削除 runs once
    ' confirmed) moves the others back up without losing the last one.
    <Fact>
    Public Sub CutVisitAddedOnTopAndDeleted()
        TestData.Use()
        Dim no = 8851
        Scalar("CUT", "DELETE FROM T_CUT WHERE 番号 = @p0", no)
        Scalar("CUT", "INSERT INTO T_CUT (番号, 日付1, 日付2, 日付3, 日付4, 日付5, 担当3) VALUES (@p0, '2026/05/05', '2026/04/04', '2026/03/03', '2026/02/02', '2026/01/01', 'Staff')", no)
        Forms.Data顧客.No.Text = no
        Forms.Dataカット.Show()
        カットデータ表示()

        Forms.Dataカット.Kinyuu.PerformClick()
        Forms.Inpカット.Hiduke.Value = New Date(2026, 6, 6)
        Forms.Inpカット.主担当.Text = "Staff"
        Forms.Inpカット.スタイル.Text = "ボブ"
        Forms.Inpカット.保存.PerformClick()
        Assert.Equal("2026/06/06", CDate(Scalar("CUT", "SELECT 日付1 FROM T_CUT WHERE 番号 = @p0", no)).ToString("yyyy/MM/dd"))
        Assert.Equal("2026/02/02", Scalar("CUT", "SELECT 日付5 FROM T_CUT WHERE 番号 = @p0", no))

        CutDataDel()
        Assert.Equal("2026/05/05", Scalar("CUT", "SELECT 日付1 FROM T_CUT WHERE 番号 = @p0", no))
        Assert.Equal("2026/02/02", Scalar("CUT", "SELECT 日付4 FROM T_CUT WHERE 番号 = @p0", no))
    End Sub

    ' Rule under job 4: a new colour or perm visit (記入, 保存) goes on top of the stored one, and its
    ' photo is stored under Pic as row 1 while the older visit's photo moves to row 2. The colour
    ' photo is dropped on the viewer opened from its empty slot, and the viewer's 保存 puts it there.
    ' In the perm form the viewer's ◀ from slot 1 shows slot 6's photo, and its 保存 leaves that
    ' photo there.
    <Fact>
    Public Sub ColourAndPermVisitsAddedWithPhotos()
        TestData.Use()
        Dim no = 8854
        Forms.Data顧客.No.Text = no
        For Each kind In {"COL", "PERM"}
            Scalar(kind, "DELETE FROM T_" & kind & "1 WHERE 番号 = @p0", no)
            Scalar(kind, "DELETE FROM T_" & kind & "2 WHERE 番号 = @p0", no)
            Scalar(kind, "INSERT INTO T_" & kind & "1 (番号, 日付) VALUES (@p0, '2026/05/05')", no)
        Next
        CreateClrJpgDir()
        CreatePrmJpgDir()
        For Each d In {ClrJpgDir, PrmJpgDir}
            For Each old In Directory.GetFiles(d, "54-*")
                File.Delete(old)
            Next
            Call New Bitmap(10, 10).Save(d & "54-11.jpg")
        Next

        Forms.Dataカラー.Show()
        カラーデータ表示(1)
        Forms.Dataカラー.Kinyuu.PerformClick()
        Forms.inpカラー.日付.Value = New Date(2026, 6, 6)
        Dim photo = Path.Combine(Path.GetTempPath(), "colour_photo.png")
        Call New Bitmap(20, 20).Save(photo)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.inpカラー.PB11, {EventArgs.Empty})
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.Inpスタイル.PB,
            {New DragEventArgs(New DataObject(DataFormats.FileDrop, {photo}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        Forms.Inpスタイル.SAVE.PerformClick()
        Forms.inpカラー.保存.PerformClick()

        Forms.Dataパーマ.Show()
        パーマデータ表示(1)
        Forms.Dataパーマ.Kinyuu.PerformClick()
        Forms.inpパーマ.日付.Value = New Date(2026, 6, 6)
        Forms.inpパーマ.PB11.Image = New Bitmap(20, 20)
        Forms.inpパーマ.PB16.Image = New Bitmap(30, 30)
        Forms.inpパーマ.LB16.Text = Path.Combine(Path.GetTempPath(), "perm_photo16.jpg")
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.inpパーマ.PB11, {EventArgs.Empty})
        Forms.Inpスタイル.toLeft.PerformClick()
        Forms.Inpスタイル.SAVE.PerformClick()
        Assert.Equal(30, Forms.inpパーマ.PB16.Image.Width)
        Forms.inpパーマ.保存.PerformClick()

        For Each kind In {"COL", "PERM"}
            Assert.Equal(New Date(2026, 6, 6), CDate(Scalar(kind, "SELECT 日付 FROM T_" & kind & "1 WHERE 番号 = @p0", no)))
            Assert.Equal("2026/05/05", Scalar(kind, "SELECT 日付 FROM T_" & kind & "2 WHERE 番号 = @p0", no))
        Next
        For Each d In {ClrJpgDir, PrmJpgDir}
            Using row1 = Image.FromFile(d & "54-11.jpg"), row2 = Image.FromFile(d & "54-21.jpg")
                Assert.Equal({20, 10}, {row1.Width, row2.Width})
            End Using
        Next

        ' The viewer opened on the new colour photo, then クリア, deletes its file.
        Forms.DataJpg.Show()
        カラーデータ表示(1)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.Dataカラー.PB1(1), {EventArgs.Empty})
        Forms.Inpスタイル.クリア.PerformClick()
        Assert.Empty(Directory.GetFiles(ClrJpgDir, "54-11.*"))
    End Sub

    ' Job 4's 前回と同じ: the visit copied down keeps its own photos, so a slot the latest visit has
    ' no photo in stays empty in the row below instead of showing the older visit's photo.
    <Fact>
    Public Sub SameCutVisitMovesDownWithItsOwnPhotos()
        TestData.Use()
        Dim no = 8857
        Scalar("CUT", "DELETE FROM T_CUT WHERE 番号 = @p0", no)
        Scalar("CUT", "INSERT INTO T_CUT (番号, 日付1, 日付2) VALUES (@p0, '2026/05/05', '2026/04/04')", no)
        Forms.Data顧客.No.Text = no
        CreateCutJpgDir()
        For Each old In Directory.GetFiles(CutJpgDir, "57-*")
            File.Delete(old)
        Next
        Call New Bitmap(10, 10).Save(CutJpgDir & "57-21.jpg")
        Forms.Dataカット.Show()
        カットデータ表示()
        Forms.Dataカット.SameAs.PerformClick()
        Assert.Empty(Directory.GetFiles(CutJpgDir, "57-21.*"))
        Assert.Single(Directory.GetFiles(CutJpgDir, "57-31.*"))
    End Sub

    ' A cut photo saved from the pane (photo click, then SAVE in the viewer) shows in its slot at once;
    ' a save that fails (here a folder stands at the photo's name) shows its message.
    <Fact>
    Public Sub CutPhotoSavedFromPaneShowsAtOnce()
        TestData.Use()
        Dim no = 8858
        Scalar("CUT", "DELETE FROM T_CUT WHERE 番号 = @p0", no)
        Scalar("CUT", "INSERT INTO T_CUT (番号, 日付1) VALUES (@p0, '2026/05/05')", no)
        Forms.Data顧客.No.Text = no
        CreateCutJpgDir()
        For Each old In Directory.GetFiles(CutJpgDir, "58-*")
            File.Delete(old)
        Next
        Forms.Dataカット.Show()
        カットデータ表示()
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.Dataカット.PB12, {EventArgs.Empty})
        Forms.Inpスタイル.PB.Image = New Bitmap(30, 30)
        Forms.Inpスタイル.SAVE.PerformClick()
        Assert.EndsWith("58-12.jpg", Dataカット.PB1(2).ImageLocation)

        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.Dataカット.PB13, {EventArgs.Empty})
        Forms.Inpスタイル.PB.Image = New Bitmap(30, 30)
        Directory.CreateDirectory(CutJpgDir & "58-13.jpg")
        Dim shown As Boolean = False
        Dim ok As New Timer With {.Interval = 200}
        AddHandler ok.Tick, Sub()
                                For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                    shown = True
                                    f.Close()
                                Next
                            End Sub
        ok.Start()
        Forms.Inpスタイル.SAVE.PerformClick()
        ok.Stop()
        Directory.Delete(CutJpgDir & "58-13.jpg")
        Assert.True(shown)
    End Sub

    ' The viewer's 削除 (クリア) deletes exactly the photo shown, named as its save names it: a perm
    ' photo in slot 2 of the latest visit (not slot 1 of the visit before), a free photo, and the
    ' perm photo of row 6 that → shows after row 5.
    <Fact>
    Public Sub ViewerDeletesExactlyThePhotoShown()
        TestData.Use()
        Dim no = 8859
        Forms.Data顧客.No.Text = no
        Scalar("PERM", "DELETE FROM T_PERM1 WHERE 番号 = @p0", no)
        Scalar("PERM", "INSERT INTO T_PERM1 (番号, 日付) VALUES (@p0, '2026/05/05')", no)
        CreatePrmJpgDir()
        CreateJpgDir()
        For Each old In Directory.GetFiles(PrmJpgDir, "59-*").Concat(Directory.GetFiles(JpgDir, "59-*"))
            File.Delete(old)
        Next
        For Each photo In {PrmJpgDir & "59-12.jpg", PrmJpgDir & "59-21.jpg", PrmJpgDir & "59-16.jpg", JpgDir & "59-2.jpg"}
            Call New Bitmap(10, 10).Save(photo)
        Next
        Dim click = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Forms.DataJpg.Show()
        画像データ表示()
        Forms.Dataパーマ.Show()
        パーマデータ表示(1)
        click.Invoke(Forms.Dataパーマ.PB2(1), {EventArgs.Empty})
        Forms.Inpスタイル.クリア.PerformClick()
        click.Invoke(Forms.DataJpg.PB2, {EventArgs.Empty})
        Forms.Inpスタイル.クリア.PerformClick()
        click.Invoke(Forms.Dataパーマ.PB5(1), {EventArgs.Empty})
        Forms.Inpスタイル.toRight.PerformClick()
        Forms.Inpスタイル.クリア.PerformClick()
        Assert.Equal({"59-21.jpg"}, Directory.GetFiles(PrmJpgDir, "59-*").Concat(Directory.GetFiles(JpgDir, "59-*")).Select(AddressOf Path.GetFileName))
    End Sub

    ' The viewer's ◀ steps back to the slot before the one shown: in the cut pane after ▶ (which
    ' steps on from the slot clicked), and in the colour and cut input forms.
    <Fact>
    Public Sub ViewerLeftArrowShowsThePreviousPhoto()
        TestData.Use()
        Dim click = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Forms.Dataカット.Show()
        click.Invoke(Forms.Dataカット.PB12, {EventArgs.Empty})
        Forms.Inpスタイル.toRight.PerformClick()
        Assert.Equal("PB13", Forms.Inpスタイル.orgPB.Text)
        Forms.Inpスタイル.toLeft.PerformClick()
        Assert.Equal("PB12", Forms.Inpスタイル.orgPB.Text)
        For Each f As Form In {Forms.inpカラー, Forms.Inpカット}
            click.Invoke(f.Controls.Find("PB12", True)(0), {EventArgs.Empty})
            Forms.Inpスタイル.toLeft.PerformClick()
            Assert.Equal("PB11", Forms.Inpスタイル.orgPB.Text)
        Next
    End Sub

    ' Typing in a colour visit's second time box lists the time suggestions that match its own text.
    <Fact>
    Public Sub SecondColourTimeSuggestsFromItsOwnText()
        TestData.Use()
        For Each t In {"20分放置", "45分放置"}
            Scalar("Candidates", "DELETE FROM タイム WHERE 候補 = @p0", t)
            Scalar("Candidates", "INSERT INTO タイム (候補) VALUES (@p0)", t)
        Next
        Forms.inpカラー.Show()
        Forms.inpカラー.タイム1.Text = "20分"
        Forms.inpカラー.タイム2.Text = "45分"
        Assert.Equal("45分放置", CStr(Forms.inpカラー.DGV(0, 0).Value))
    End Sub

    ' After a colour technique suggestion is saved (DGV保存), the colour techniques are listed again.
    <Fact>
    Public Sub SavedColourTechniqueRelistsColourTechniques()
        TestData.Use()
        Scalar("Candidates", "DELETE FROM C技術 WHERE 候補 = @p0", "ブリーチ特")
        Scalar("Candidates", "INSERT INTO C技術 (候補) VALUES (@p0)", "ブリーチ特")
        Scalar("Candidates", "DELETE FROM 技術 WHERE 候補 = @p0", "ブリーチ特パーマ")
        Scalar("Candidates", "INSERT INTO 技術 (候補) VALUES (@p0)", "ブリーチ特パーマ")
        Dim f = Forms.inpカラー
        f.Show()
        f.C技術1.Text = "ブリーチ特"
        f.obj.Text = "C技術1"
        f.DGV保存.PerformClick()
        Assert.Equal("ブリーチ特", CStr(f.DGV(0, 0).Value))
    End Sub

    ' The perm and colour input forms' staff list (TantouToDGV, on the staff box's focus) is wide
    ' enough for its names, and a click on a row puts the name in the staff box.
    <Fact>
    Public Sub PermAndColourStaffListsShowTheirNames()
        TestData.Use()
        For Each f As Form In {Forms.inpパーマ, Forms.inpカラー}
            Dim box = f.Controls.Find(If(f.Name = "inpパーマ", "主担当", "担当1"), True)(0)
            Dim grid = CType(f.Controls.Find("DGV", True)(0), DataGridView)
            f.Show()
            GetType(Control).GetMethod("OnGotFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
            Assert.True(grid(0, 0).Size.Width >= grid(0, 0).PreferredSize.Width, f.Name & ": " & grid(0, 0).Size.Width)
            GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, 0)})
            Assert.Equal("担当なし", box.Text)
            Assert.Equal(Cursors.Default, f.Cursor)
            f.Hide()
        Next
    End Sub

    ' The keypad types a perm amount digit by digit into an empty box, and a colour amount with
    ' its point.
    <Fact>
    Public Sub KeypadTypesAmountsDigitByDigit()
        TestData.Use()
        Forms.inpかな.Show()
        Dim press = Sub(k As String) Forms.inpかな.btnKana.First(Function(b) b.Text = k).PerformClick()
        Forms.inpパーマ.Show()
        Forms.inpパーマ.薬液量1.Text = ""
        Forms.inpかな.Frm.Text = "inpパーマ" : Forms.inpかな.Obj.Text = "薬液量1"
        press("1") : press("0")
        Assert.Equal("10", Forms.inpパーマ.薬液量1.Text)
        Forms.inpカラー.Show()
        Forms.inpカラー.薬液量1.Text = ""
        Forms.inpかな.Frm.Text = "inpカラー" : Forms.inpかな.Obj.Text = "薬液量1"
        press("1") : press(".") : press("5")
        Assert.Equal("1.5", Forms.inpカラー.薬液量1.Text)
        Forms.inpかな.Hide()
    End Sub

    ' Opening a customer whose QA row leaves Q2 and A2 empty blanks the previous customer's.
    <Fact>
    Public Sub QaEmptyColumnsBlankPreviousCustomer()
        TestData.Use()
        Scalar("QA", "DELETE FROM T_QA WHERE 番号 IN (8855, 8856)")
        Scalar("QA", "INSERT INTO T_QA (番号, Q2, A2) VALUES (8855, @p0, @p1)", "前の質問", "前の答え")
        Scalar("QA", "INSERT INTO T_QA (番号, A1) VALUES (8856, @p0)", "答えだけ")
        Forms.DataQA.Show()
        Forms.Data顧客.No.Text = "8855"
        QAデータ表示()
        Assert.Equal("前の質問", Forms.DataQA.Q2.Text)
        Forms.Data顧客.No.Text = "8856"
        QAデータ表示()
        Assert.Equal("", Forms.DataQA.Q2.Text)
        Assert.Equal("", Forms.DataQA.A2.Text)
    End Sub

    ' A perm amount typed with a thousands comma is stored whole.
    <Fact>
    Public Sub PermAmountWithThousandsCommaIsStoredWhole()
        TestData.Use()
        Scalar("PERM", "DELETE FROM T_PERM1 WHERE 番号 = 8855")
        Forms.Data顧客.No.Text = "8855"
        Forms.Dataパーマ.Show()
        パーマデータ表示(1)
        Forms.Dataパーマ.S金額(1).Text = "1,500"
        パーマデータ保存()
        Assert.Equal(1500, CInt(Scalar("PERM", "SELECT S金額 FROM T_PERM1 WHERE 番号 = 8855")))
    End Sub

    ' Job 5: for a customer with no rows yet, a question and answer typed into DataQA, a memo line
    ' entered in Dataメモ, a photo dropped on DataJpg and one saved from the viewer Inpスタイル are
    ' stored for that customer and shown again when the chart is read back.
    <Fact>
    Public Sub QaMemoAndPhotoKeptForCustomer()
        TestData.Use()
        Dim no = 8852
        Scalar("QA", "DELETE FROM T_QA WHERE 番号 = @p0", no)
        Scalar("MEMO", "DELETE FROM T_MEMO WHERE 番号 = @p0", no)
        Forms.Data顧客.No.Text = no
        Forms.DataQA.Show()
        Forms.DataQA.Q1.Text = "髪の悩みは？"
        PressEnter(Forms.DataQA.Q1)
        Forms.DataQA.A1.Text = "くせ毛"
        PressEnter(Forms.DataQA.A1)
        ' Typing in another answer row hands that row to the suggestion list, and a hover over an
        ' answer names that answer to the kana pad.
        Forms.DataQA.A2.Text = "スト"
        Assert.Equal("2", Forms.frm候補.lbl_Index.Text)
        Forms.DataQA.A2.Text = ""
        GetType(Control).GetMethod("OnMouseHover", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.DataQA.A3, {EventArgs.Empty})
        Assert.Equal("A3", Forms.inpかな.Obj.Text)
        Forms.Dataメモ.Show()
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.Dataメモ.memo(2), {EventArgs.Empty})
        Forms.Dataメモ.inpMemo.Text = "次回はカラー"
        PressEnter(Forms.Dataメモ.inpMemo)
        Dim photo = Path.Combine(Path.GetTempPath(), "visit_photo.png")
        Call New Bitmap(30, 30).Save(photo)
        Forms.DataJpg.Show()
        画像データ表示()
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.DataJpg.PB1,
            {New DragEventArgs(New DataObject(DataFormats.FileDrop, {photo}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        ' A file that is no picture, dropped on the same slot: its message, and the slot's label
        ' does not take that file's path.
        Dim notPhoto = Path.Combine(Path.GetTempPath(), "visit_photo.txt")
        File.WriteAllText(notPhoto, "text")
        Dim ok As New Timer With {.Interval = 200}
        AddHandler ok.Tick, Sub()
                                For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                    f.Close()
                                Next
                            End Sub
        ok.Start()
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.DataJpg.PB1,
            {New DragEventArgs(New DataObject(DataFormats.FileDrop, {notPhoto}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
        ok.Stop()
        Assert.NotEqual(notPhoto, Forms.DataJpg.LB1.Text)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.DataJpg.PB2, {EventArgs.Empty})
        Forms.Inpスタイル.PB.Image = New Bitmap(40, 40)
        Forms.Inpスタイル.SAVE.PerformClick()

        Forms.DataQA.Q1.Text = ""
        Forms.DataQA.A1.Text = ""
        Forms.Dataメモ.memo(2).Text = ""
        画像データクリア()
        QAデータ表示()
        メモデータ表示()
        画像データ表示()
        Assert.Equal("髪の悩みは？", Forms.DataQA.Q1.Text)
        Assert.Equal("くせ毛", Forms.DataQA.A1.Text)
        Assert.Equal("次回はカラー", Forms.Dataメモ.memo(2).Text)
        Assert.Equal({30, 40}, {DataJpg.PB(1).Image.Width, DataJpg.PB(2).Image.Width})
    End Sub

    ' Job 6: 設定 › 郵便番号辞書の更新 reads a Japan Post style CSV (Shift_JIS) into T_Zip, and a zip
    ' typed in inp顧客 then finds its address (地名表示, which its Enter runs).
    <Fact>
    Public Sub ZipDictionaryReadFromCsv()
        TestData.Use()
        Dim csv = Path.Combine(Path.GetTempPath(), "ken_all_" & Diagnostics.Process.GetCurrentProcess().Id & ".csv")
        File.WriteAllText(csv, "13103,""105  "",""1050011"",""ﾄｳｷｮｳﾄ"",""ﾐﾅﾄｸ"",""ｼﾊﾞｺｳｴﾝ"",""東京都"",""港区"",""芝公園"",0,0,1,0,0,0" & vbCrLf,
                          System.Text.Encoding.GetEncoding("shift_jis"))
        ' The menu opens a file dialog; a timer fills in the file name and presses its OK button.
        Dim t As New Timer With {.Interval = 500}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Text = "開くファイルを選択してください" Then
                                       t.Stop()
                                       For Each cb In AllControls(f).OfType(Of ComboBox)().Where(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown)
                                           cb.Text = csv
                                       Next
                                       CType(f.AcceptButton, Button).PerformClick()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Forms.カルテ.郵便番号辞書.PerformClick()
        File.Delete(csv)
        地名表示("1050011")
        Assert.Equal("東京都 港区 芝公園", Forms.inp顧客.市町村.Text)
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ' Job 7: the recent customers and callers that 終了 saves (履歴保存, 電話履歴保存: init\Rireki.dat,
    ' Tel.dat, TelNamae.dat) are shown again by the next start's 履歴呼出/電話履歴呼出; the kana key
    ' toggle on the toolbar is kept in the settings. (終了 itself ends the process.)
    <Fact>
    Public Sub HistoryAndKanaKeyKept()
        TestData.Use()
        Forms.Data履歴.Show()
        Forms.Data履歴.Namae(1).Text = "8853:履歴 花子"
        Forms.Data履歴.Tel(1).Text = "090-8853-0001"
        Forms.Data履歴.Tel_Namae(1).Text = "履歴 花子"
        履歴保存()
        電話履歴保存()
        Forms.Data履歴.Namae(1).Text = ""
        履歴呼出()
        電話履歴呼出()
        Assert.Equal({"8853:履歴 花子", "090-8853-0001", "履歴 花子"}, {Forms.Data履歴.Namae(1).Text, Forms.Data履歴.Tel(1).Text, Forms.Data履歴.Tel_Namae(1).Text})

        Dim was = Global.Carte.My.MySettings.Default.Kanakey
        Forms.カルテ.KanaKey.PerformClick()
        Assert.NotEqual(was, Global.Carte.My.MySettings.Default.Kanakey)
        Forms.カルテ.KanaKey.PerformClick()
        Assert.Equal(was, Global.Carte.My.MySettings.Default.Kanakey)
    End Sub
End Class
