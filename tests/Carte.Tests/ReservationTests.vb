Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports Carte

Public Class ReservationTests
    ' Days in January 2031 belong to these tests (Jan 10 is a Friday, weekNum 6).

    ' カルテ's 予 約 表 button (Cover_Show), then a day picked on the calendar.
    Private Shared Function OpenOn(day As Date) As 予約表
        TestData.Use()
        ReadStuff()
        Dim f = Forms.予約表
        Cover_Show("予約表")
        f.PictureBox1.Visible = False
        f.Calendar.SelectionStart = day
        GetType(予約表).GetMethod("Calendar_DateSelected", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.Calendar, New DateRangeEventArgs(day, day)})
        Return f
    End Function

    ' A click on a grid cell, as DGV.CellClick delivers it.
    Private Shared Sub ClickCell(f As 予約表, col As Integer, row As Integer)
        GetType(予約表).GetMethod("DGV_CellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.DGV, New DataGridViewCellEventArgs(col, row)})
    End Sub

    ' A left click in the middle of a grid cell, as the mouse delivers it to the grid.
    Private Shared Sub MouseClick(f As 予約表, cell As Drawing.Rectangle)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
        For Each m In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(m, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.DGV, {e})
        Next
    End Sub

    ' Enter typed into a box of the form (its KeyPress handler).
    Private Shared Sub PressEnter(f As 予約表, handler As String, box As TextBox)
        GetType(予約表).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {box, New KeyPressEventArgs(ChrW(13))})
    End Sub

    ' Books the 10:00 slot of stylist 1 for customer no with the register's menu item 1.
    Private Shared Function Book(day As Date, no As String, name As String) As 予約表
        File.Delete(Path.Combine(TestDataReserv(), day.Year & "/" & day.Month & "-" & day.Day & ".mdf"))
        ReziKoumoku(1) = "カット"
        ReziSyubetu(1) = "+込"
        Forms.Data顧客.No.Text = no
        Forms.Data顧客.名前.Text = name
        Dim f = OpenOn(day)
        ClickCell(f, 2, 0)
        Assert.True(f.Order.Visible)
        f.Order.SelectedIndex = 0
        Return f
    End Function

    ' The grid of a new day: its file is made from org\Reserv_org, slots run from the weekday's
    ' opening to closing hour by its interval, and each staff member of set担当者's list heads a
    ' name column followed by an order column.
    <Fact>
    Public Sub DayGridHasSlotsAndStaffColumns()
        Dim dayFile = Path.Combine(TestDataReserv(), "2031/1-10.mdf")
        File.Delete(dayFile)
        ' The staff list as set担当者 saves it (T_スタッフ), read at Carte's start (ReadStuff).
        Scalar("WebRsvCfg", "UPDATE T_スタッフ SET スタッフ名 = @p1 WHERE 番号 = @p0", 1, "予約 一子")
        Scalar("WebRsvCfg", "UPDATE T_スタッフ SET スタッフ名 = @p1 WHERE 番号 = @p0", 2, "予約 二郎")

        Dim f = OpenOn(#1/10/2031#)
        Assert.True(File.Exists(dayFile))
        Assert.Equal("予約 一子", f.DGV.Columns(2).HeaderText)
        Assert.Equal("オーダー1", f.DGV.Columns(3).HeaderText)
        Assert.Equal("予約 二郎", f.DGV.Columns(4).HeaderText)
        Dim slots = Enumerable.Range(0, f.DGV.RowCount).Select(Function(r) f.DGV(1, r).Value).OfType(Of TimeSpan).ToList()
        Assert.Equal(New TimeSpan(10, 0, 0), slots.First())
        Assert.Equal(New TimeSpan(10, 30, 0), slots(1))
        Assert.Equal(New TimeSpan(19, 0, 0), slots.Last())

        ' ＋ turns to the next page of stylists (7 to 12), － back to the first.
        f.Page.Text = "1"
        f.PageP.PerformClick()
        Assert.Equal({False, True, True, False}, {f.DGV.Columns(2).Visible, f.DGV.Columns(14).Visible, f.DGV.Columns(25).Visible, f.DGV.Columns(26).Visible})
        f.PageM.PerformClick()
        Assert.Equal({True, True, False}, {f.DGV.Columns(2).Visible, f.DGV.Columns(13).Visible, f.DGV.Columns(14).Visible})
    End Sub

    ' A booking (empty cell, then a menu from the Order list) is saved in the day's file and is
    ' in the grid again when the day is reopened.
    <Fact>
    Public Sub BookingIsSavedAndShownAgain()
        Book(#1/13/2031#, "9951", "予約 太郎")
        Dim f = OpenOn(#1/14/2031#)
        f = OpenOn(#1/13/2031#)
        Assert.Equal("9951:予約 太郎 様", f.DGV(2, 0).Value)
        Assert.Contains("1:カット", f.DGV(3, 0).Value.ToString)
        Assert.Equal("9951:予約 太郎 様", Scalar("Reserv\2031\1-13", "SELECT 顧客名1 FROM T_Yoyaku WHERE ID = 1"))
    End Sub

    ' On the second page of stylists (＋) a click on stylist 8's empty cell in another row books it
    ' there: the grid stays put under the pointer (Mono scrolled it, ID and 時間割 out of view), and
    ' the menu chosen is saved beside the name in 顧客名8.
    <Fact>
    Public Sub BookingOnSecondPageStaysInClickedColumn()
        File.Delete(Path.Combine(TestDataReserv(), "2031/1-23.mdf"))
        ReziKoumoku(1) = "カット"
        ReziSyubetu(1) = "+込"
        Forms.Data顧客.No.Text = "9954"
        Forms.Data顧客.名前.Text = "二頁 花子"
        Dim f = OpenOn(#1/23/2031#)
        f.Page.Text = "1"
        f.PageP.PerformClick()
        Dim cell = f.DGV.GetCellDisplayRectangle(16, 1, False)
        MouseClick(f, cell)
        Assert.Equal(16, f.DGV.HitTest(cell.X + 1, cell.Y + 1).ColumnIndex)
        f.Order.SelectedIndex = 0
        Assert.Equal("9954:二頁 花子 様", Scalar("Reserv\2031\1-23", "SELECT 顧客名8 FROM T_Yoyaku WHERE ID = 2"))
        Assert.Contains("1:カット", Scalar("Reserv\2031\1-23", "SELECT オーダー8 FROM T_Yoyaku WHERE ID = 2").ToString)
    End Sub

    ' 予約の削除, a click on the booking and Yes clear it in the grid and in the day's file.
    <Fact>
    Public Sub BookingIsDeleted()
        Dim f = Book(#1/15/2031#, "9952", "削除 花子")
        f.削除.PerformClick()
        AnswerNextBox("はい", "Yes")
        ClickCell(f, 2, 0)
        Assert.Equal("", Scalar("Reserv\2031\1-15", "SELECT 顧客名1 FROM T_Yoyaku WHERE ID = 1").ToString)
        Assert.Equal("", Scalar("Reserv\2031\1-15", "SELECT オーダー1 FROM T_Yoyaku WHERE ID = 1").ToString)
        f = OpenOn(#1/15/2031#)
        Assert.Equal("", f.DGV(2, 0).Value.ToString)
    End Sub

    ' 定休 marks the shown day closed; the mark is kept in its file and shown on reopening.
    <Fact>
    Public Sub ClosedDayIsKept()
        Dim f = OpenOn(#1/16/2031#)
        If f.定休.Text = "定休日" Then f.定休.PerformClick()
        Assert.Equal("稼動日", f.定休.Text)
        f.定休.PerformClick()
        f = OpenOn(#1/17/2031#)
        f = OpenOn(#1/16/2031#)
        Assert.Equal("定休日", f.定休.Text)
        Assert.Equal(Drawing.Color.LightGray, f.DGV.Rows(0).DefaultCellStyle.BackColor)
        Assert.Equal(1, CInt(Scalar("Reserv\2031\1-16", "SELECT Yasumi FROM Teikyuu WHERE Id = 1")))
    End Sub

    ' A past date warns and the calendar goes back to today.
    <Fact>
    Public Sub PastDateWarns()
        Dim f = OpenOn(Today.AddDays(-3))
        Assert.Contains("日付を変更する必要があります", Forms.Attention.Message.Text)
        Assert.Equal(Today, f.MonthCarenderDate)
        Assert.Equal(Today, f.Calendar.SelectionStart)
    End Sub

    ' The weekday table: Sunday set to 9:00-12:05 every 60 minutes (the minutes typed "5" and Enter
    ' read "05") and saved with 曜日別営業時間変更; 時間割の変更 rebuilds Sunday's slots from it, and
    ' the table reads the row back on reopening. The default interval typed with Enter is kept.
    <Fact>
    Public Sub WeekdayHoursAreSavedAndRebuildSlots()
        Dim f = OpenOn(#1/19/2031#)
        Try
            f.OpenZi1.Text = "9"
            f.CloseZi1.Text = "12"
            f.CloseFun1.Text = "5"
            PressEnter(f, "Close_Fun_KeyPress", f.CloseFun1)
            Assert.Equal("05", f.CloseFun1.Text)
            f.Span1.Text = "60"
            f.Button1.PerformClick()
            f.ChgTimeTable.PerformClick()
            Dim slots = Enumerable.Range(0, f.DGV.RowCount).Select(Function(r) f.DGV(1, r).Value).OfType(Of TimeSpan).ToList()
            Assert.Equal({New TimeSpan(9, 0, 0), New TimeSpan(10, 0, 0), New TimeSpan(11, 0, 0), New TimeSpan(12, 0, 0)}, slots)
            Assert.Equal(12, CInt(Scalar("Reserv\SetWeeklyWorkingHour", "SELECT CloseZi FROM SetTime WHERE weekNum = 1")))

            f.Span.Text = "45"
            PressEnter(f, "Span_KeyPress", f.Span)
            f = OpenOn(#1/20/2031#)
            f = OpenOn(#1/19/2031#)
            Assert.Equal("12", f.CloseZi1.Text)
            Assert.Equal("60", f.Span1.Text)
            Assert.Equal("45", f.Span.Text.Trim())
        Finally
            f.OpenZi1.Text = "10" : f.CloseZi1.Text = "19" : f.CloseFun1.Text = "0" : f.Span1.Text = "30"
            f.Button1.PerformClick()
            f.Span.Text = "60"
            PressEnter(f, "Span_KeyPress", f.Span)
        End Try
    End Sub

    ' A booking history line with fewer than three fields is reported and the file is made again;
    ' it is not left open, so the table can write it.
    <Fact>
    Public Sub ShortHistoryLineLeavesFileFree()
        OpenOn(#1/27/2031#)
        Dim file = SetteiDir & "Y_Rireki.dat"
        IO.File.WriteAllText(file, "2031/01/27,短い" & vbCrLf, Text.Encoding.GetEncoding("shift_jis"))
        AnswerNextBox("OK")
        予約履歴呼出()
        IO.File.Open(file, FileMode.Open, FileAccess.ReadWrite, FileShare.None).Dispose()
    End Sub

    ' A weekday with no hours of its own (opening hour 0) takes the table's general hours and steps
    ' by the general interval: 9:00-12:00 every 60 minutes gives four slots an hour apart.
    <Fact>
    Public Sub WeekdayWithoutHoursStepsByGeneralSpan()
        Dim f = OpenOn(#1/26/2031#)
        Dim oz = f.OpenZi1.Text, o = f.Open.Text, c = f.CloseTime.Text, s = f.Span.Text
        Try
            f.OpenZi1.Text = "0"
            f.Open.Text = "9" : f.CloseTime.Text = "12" : f.Span.Text = "60"
            Gen_RsvTime("2031", "1", "26")
            Dim t = Enumerable.Range(1, 4).Select(Function(i) Scalar("Reserv\2031\1-26", "SELECT 時間割 FROM T_Yoyaku WHERE ID = @p0", i).ToString).ToArray()
            Assert.Equal({"09:00:00", "10:00:00", "11:00:00", "12:00:00"}, t)
        Finally
            f.OpenZi1.Text = oz : f.Open.Text = o : f.CloseTime.Text = c : f.Span.Text = s
        End Try
    End Sub

    ' 設定 opens the booking history panel and closes it again.
    <Fact>
    Public Sub HistoryPanelOpensAndCloses()
        Dim f = OpenOn(#1/21/2031#)
        Dim shown = f.RirekiPanel.Visible
        f.Settei.PerformClick()
        Assert.NotEqual(shown, f.RirekiPanel.Visible)
        f.Settei.PerformClick()
        Assert.Equal(shown, f.RirekiPanel.Visible)
    End Sub

    ' Without a licence the web reservation sites, WB and the mail settings stay hidden, and
    ' neither a booking nor the mail timer's tick reaches the sites or the mail server.
    <Fact>
    Public Sub WebSitesAndMailStayOffWithoutLicence()
        Dim f = Book(#1/22/2031#, "9953", "免許 無子")
        Assert.True(SAB)
        Assert.False(f.レゼルバ.Visible)
        Assert.False(f.サロンボード.Visible)
        Assert.False(f.WB表示.Visible)
        Assert.False(f.Panel1.Visible)
        Assert.False(f.Settei.Visible)
        Assert.False(Application.OpenForms.OfType(Of WB)().Any(Function(w) w.Visible))
        GetType(予約表).GetMethod("YoyakuMailTimer_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.YoyakuMailTimer, EventArgs.Empty})
        Assert.True(SAB)
        Assert.False(f.TimWeb.Enabled)
        Assert.False(f.進行状況.Visible)
        Assert.False(Application.OpenForms.OfType(Of WB)().Any(Function(w) w.Visible))
    End Sub

    Private Shared Function TestDataReserv() As String
        TestData.Use()
        Return ReservDir.Replace("\", "/")
    End Function

End Class
