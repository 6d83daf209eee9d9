' Drives a reservation screen form. On load it hides itself behind a cover, groups the numbered
' per-weekday setting controls and the 30 history rows into arrays indexed from 1 with shared
' handlers, sizes the grid to the form, and loads reservation data starting from today's date.
' SAB, MonthCarenderDate and the control arrays are shared state that Load fills and the click
' handler reads. SAB_Visible runs first in Load and switches controls and the theme text according
' to SAB. Clicking a date, name or order cell in the history list moves the calendar to that row's
' date and reloads the data.
Partial Public Class 予約表
    Inherits System.Windows.Forms.Form

    Protected Overrides ReadOnly Property CreateParams As System.Windows.Forms.CreateParams
        Get
            ' Starts from the base class parameters so that every other style is kept, and only
            ' the drop-shadow class style is OR-ed in.
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
    End Sub
    ''' <summary>
    ''' Every control listed here is shown when SAB is False and hidden when it is True.
    ''' </summary>
    Public Sub SAB_Visible()
        サロンボード.Visible = Not (SAB)
        レゼルバ.Visible = Not (SAB)
        WB表示.Visible = Not (SAB)
        Panel1.Visible = Not (SAB)
        Settei.Visible = Not (SAB)
        ' The history panel needs two conditions: SAB is False and the Settei control currently
        ' shows that exact full-width caption. Any other caption hides the panel.
        If Settei.Text = "　設　定　" And SAB = False Then
            RirekiPanel.Visible = True
        Else
            RirekiPanel.Visible = False
        End If
        ' The theme caption is the only output of this method that depends on SAB directly rather
        ' than on its negation.
        If SAB Then
            カルテ.Theme.Text = "SalonAppliB"
        Else
            カルテ.Theme.Text = "SalonAppliD"
        End If
    End Sub

    Public Sub 予約表_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Runs before anything else so that visibility matches SAB before the cover appears.
        SAB_Visible()   'SABVisible

        TimeCheck.Enabled = True       '時刻チェック起動

        ' Sets the top edge one pixel beyond the value that AllScreenMaxHeight returns.
        Me.Top = AllScreenMaxHeight() + 1    'マウスカーソル位置と同じdisplay上冊に移動
        Call Cover_Show("予約表")

        ' The form stays hidden during the rest of setup, and the cover is hidden only at the end.
        Me.Hide()

        ' ReDim Yasumi(7) gives eight slots, 0 to 7. Slot 0 stays empty, so each loop runs from 1
        ' to Length - 1, which is 1 to 7, one slot per weekday control.
        ReDim Yasumi(7)
        Yasumi(1) = CheckBox1
        Yasumi(2) = CheckBox2
        Yasumi(3) = CheckBox3
        Yasumi(4) = CheckBox4
        Yasumi(5) = CheckBox5
        Yasumi(6) = CheckBox6
        Yasumi(7) = CheckBox7
        Dim i_I As Integer
        For i_I = 1 To Yasumi.Length - 1        '   ○休日選択処理
            AddHandler Yasumi(i_I).CheckedChanged, AddressOf Yasumi_CheckedChanged
        Next i_I

        ReDim Open_Zi(7)
        Open_Zi(1) = OpenZi1
        Open_Zi(2) = OpenZi2
        Open_Zi(3) = OpenZi3
        Open_Zi(4) = OpenZi4
        Open_Zi(5) = OpenZi5
        Open_Zi(6) = OpenZi6
        Open_Zi(7) = OpenZi7
        Dim j_I As Integer
        ' Hour boxes get only a KeyPress handler. Minute boxes also get TextChanged.
        For j_I = 1 To Open_Zi.Length - 1        '   ○営業開始時刻入力処理
            AddHandler Open_Zi(j_I).KeyPress, AddressOf Open_Zi_KeyPress
        Next j_I

        ReDim Open_Fun(7)
        Open_Fun(1) = OpenFun1
        Open_Fun(2) = OpenFun2
        Open_Fun(3) = OpenFun3
        Open_Fun(4) = OpenFun4
        Open_Fun(5) = OpenFun5
        Open_Fun(6) = OpenFun6
        Open_Fun(7) = OpenFun7
        Dim k_I As Integer
        For k_I = 1 To Open_Fun.Length - 1      '   ○営業開始分入力処理
            AddHandler Open_Fun(k_I).KeyPress, AddressOf Open_Fun_KeyPress
            AddHandler Open_Fun(k_I).TextChanged, AddressOf Open_Fun_TextChanged
        Next k_I

        ReDim Close_Zi(7)
        Close_Zi(1) = CloseZi1
        Close_Zi(2) = CloseZi2
        Close_Zi(3) = CloseZi3
        Close_Zi(4) = CloseZi4
        Close_Zi(5) = CloseZi5
        Close_Zi(6) = CloseZi6
        Close_Zi(7) = CloseZi7
        Dim l_I As Integer
        For l_I = 1 To Close_Zi.Length - 1      '   ○営業終了時刻入力処理
            AddHandler Close_Zi(l_I).KeyPress, AddressOf Close_Zi_KeyPress
        Next l_I

        ReDim Close_Fun(7)
        Close_Fun(1) = CloseFun1
        Close_Fun(2) = CloseFun2
        Close_Fun(3) = CloseFun3
        Close_Fun(4) = CloseFun4
        Close_Fun(5) = CloseFun5
        Close_Fun(6) = CloseFun6
        Close_Fun(7) = CloseFun7
        Dim m_I As Integer
        For m_I = 1 To Close_Fun.Length - 1      '   ○営業終了分入力処理
            AddHandler Close_Fun(m_I).KeyPress, AddressOf Close_Fun_KeyPress
            AddHandler Close_Fun(m_I).TextChanged, AddressOf Close_Fun_TextChanged
        Next m_I

        ReDim SaisyuuUketuke_Zi(7)
        SaisyuuUketuke_Zi(1) = SaisyuuUketukeZi1
        SaisyuuUketuke_Zi(2) = SaisyuuUketukeZi2
        SaisyuuUketuke_Zi(3) = SaisyuuUketukeZi3
        SaisyuuUketuke_Zi(4) = SaisyuuUketukeZi4
        SaisyuuUketuke_Zi(5) = SaisyuuUketukeZi5
        SaisyuuUketuke_Zi(6) = SaisyuuUketukeZi6
        SaisyuuUketuke_Zi(7) = SaisyuuUketukeZi7
        Dim o_I As Integer
        For o_I = 1 To SaisyuuUketuke_Zi.Length - 1 '   ○最終受付時刻入力処理
            AddHandler SaisyuuUketuke_Zi(o_I).KeyPress, AddressOf SaisyuuUketuke_Zi_KeyPress
        Next o_I
        ReDim SaisyuuUketuke_Fun(7)
        SaisyuuUketuke_Fun(1) = SaisyuuUketukeFun1
        SaisyuuUketuke_Fun(2) = SaisyuuUketukeFun2
        SaisyuuUketuke_Fun(3) = SaisyuuUketukeFun3
        SaisyuuUketuke_Fun(4) = SaisyuuUketukeFun4
        SaisyuuUketuke_Fun(5) = SaisyuuUketukeFun5
        SaisyuuUketuke_Fun(6) = SaisyuuUketukeFun6
        SaisyuuUketuke_Fun(7) = SaisyuuUketukeFun7
        Dim p_I As Integer
        For p_I = 1 To SaisyuuUketuke_Fun.Length - 1 '   ○最終受付時刻入力処理
            AddHandler SaisyuuUketuke_Fun(p_I).KeyPress, AddressOf SaisyuuUketuke_Fun_KeyPress
            AddHandler SaisyuuUketuke_Fun(p_I).TextChanged, AddressOf SaisyuuUketuke_Fun_TextChanged
        Next p_I

        ReDim Span_Time(7)
        Span_Time(1) = Span1
        Span_Time(2) = Span2
        Span_Time(3) = Span3
        Span_Time(4) = Span4
        Span_Time(5) = Span5
        Span_Time(6) = Span6
        Span_Time(7) = Span7
        Dim q_I As Integer
        For q_I = 1 To Span_Time.Length - 1
            AddHandler Span_Time(q_I).KeyPress, AddressOf Span_Time_KeyPress
        Next q_I

        '○予約・履歴・日付クリックイベント追加
        ReDim Y_Hiduke(30)
        ' Each of the three arrays gets 31 slots, 0 to 30. Rows 1 to 30 line up, so the same index
        ' refers to the date, name and order of one history row.
        ReDim Y_Namae(30)
        ReDim Y_Order(30)
        Y_Hiduke(1) = 日付1
        Y_Hiduke(2) = 日付2
        Y_Hiduke(3) = 日付3
        Y_Hiduke(4) = 日付4
        Y_Hiduke(5) = 日付5
        Y_Hiduke(6) = 日付6
        Y_Hiduke(7) = 日付7
        Y_Hiduke(8) = 日付8
        Y_Hiduke(9) = 日付9
        Y_Hiduke(10) = 日付10
        Y_Hiduke(11) = 日付11
        Y_Hiduke(12) = 日付12
        Y_Hiduke(13) = 日付13
        Y_Hiduke(14) = 日付14
        Y_Hiduke(15) = 日付15
        Y_Hiduke(16) = 日付16
        Y_Hiduke(17) = 日付17
        Y_Hiduke(18) = 日付18
        Y_Hiduke(19) = 日付19
        Y_Hiduke(20) = 日付20
        Y_Hiduke(21) = 日付21
        Y_Hiduke(22) = 日付22
        Y_Hiduke(23) = 日付23
        Y_Hiduke(24) = 日付24
        Y_Hiduke(25) = 日付25
        Y_Hiduke(26) = 日付26
        Y_Hiduke(27) = 日付27
        Y_Hiduke(28) = 日付28
        Y_Hiduke(29) = 日付29
        Y_Hiduke(30) = 日付30

        ' Every cell of every row shares one click handler, which finds the row by comparing
        ' sender against the three arrays.
        For x_I = 1 To Y_Hiduke.Length - 1
            AddHandler Y_Hiduke(x_I).Click, AddressOf Y_Rireki_Click
        Next x_I

        Y_Namae(1) = 名前1
        Y_Namae(2) = 名前2
        Y_Namae(3) = 名前3
        Y_Namae(4) = 名前4
        Y_Namae(5) = 名前5
        Y_Namae(6) = 名前6
        Y_Namae(7) = 名前7
        Y_Namae(8) = 名前8
        Y_Namae(9) = 名前9
        Y_Namae(10) = 名前10
        Y_Namae(11) = 名前11
        Y_Namae(12) = 名前12
        Y_Namae(13) = 名前13
        Y_Namae(14) = 名前14
        Y_Namae(15) = 名前15
        Y_Namae(16) = 名前16
        Y_Namae(17) = 名前17
        Y_Namae(18) = 名前18
        Y_Namae(19) = 名前19
        Y_Namae(20) = 名前20
        Y_Namae(21) = 名前21
        Y_Namae(22) = 名前22
        Y_Namae(23) = 名前23
        Y_Namae(24) = 名前24
        Y_Namae(25) = 名前25
        Y_Namae(26) = 名前26
        Y_Namae(27) = 名前27
        Y_Namae(28) = 名前28
        Y_Namae(29) = 名前29
        Y_Namae(30) = 名前30

        For x_I = 1 To Y_Namae.Length - 1
            AddHandler Y_Namae(x_I).Click, AddressOf Y_Rireki_Click
        Next x_I

        Y_Order(1) = オーダー1
        Y_Order(2) = オーダー2
        Y_Order(3) = オーダー3
        Y_Order(4) = オーダー4
        Y_Order(5) = オーダー5
        Y_Order(6) = オーダー6
        Y_Order(7) = オーダー7
        Y_Order(8) = オーダー8
        Y_Order(9) = オーダー9
        Y_Order(10) = オーダー10
        Y_Order(11) = オーダー11
        Y_Order(12) = オーダー12
        Y_Order(13) = オーダー13
        Y_Order(14) = オーダー14
        Y_Order(15) = オーダー15
        Y_Order(16) = オーダー16
        Y_Order(17) = オーダー17
        Y_Order(18) = オーダー18
        Y_Order(19) = オーダー19
        Y_Order(20) = オーダー20
        Y_Order(21) = オーダー21
        Y_Order(22) = オーダー22
        Y_Order(23) = オーダー23
        Y_Order(24) = オーダー24
        Y_Order(25) = オーダー25
        Y_Order(26) = オーダー26
        Y_Order(27) = オーダー27
        Y_Order(28) = オーダー28
        Y_Order(29) = オーダー29
        Y_Order(30) = オーダー30

        For x_I = 1 To Y_Order.Length - 1
            AddHandler Y_Order(x_I).Click, AddressOf Y_Rireki_Click
        Next x_I

        ' Lets pending window messages be handled before the form and grid are sized.
        My.Application.DoEvents()

        Me.Width = MdiParentWidthMax
        Me.Height = MdiParentHeightMax
        ' The grid fills the form and leaves 4 pixels on the right and bottom. For example, a form
        ' width of 1200 with DGV.Left = 10 gives a grid width of 1186.
        DGV.Width = Me.Width - DGV.Left - 4
        DGV.Height = Me.Height - DGV.Top - 4
        DGV.MultiSelect = False
        DGV.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DGV.BackColor = Color.Ivory


        ' The stored date and the calendar selection are both set to today before ReadReservData
        ' is called, the same order Y_Rireki_Click uses.
        MonthCarenderDate = DateTime.Now.Date
        Calendar.SelectionStart = DateTime.Now.Date
        Me.Hide()

        Call ReadReservData(True)

        ' Either early exit returns before the date labels, passwords, history list and mail timer
        ' are set up, and before Cover.Hide.
        If NoSQLServer Then Exit Sub
        If RetryCount = 3 Then Exit Sub
        LblDate.Text = DateTime.Now.ToShortDateString
        LblYoubi.Text = DateTime.Now.Date.ToString("dddd")

        Call 時刻チェック()             '時刻チェック起動

        ' Each password box is filled by decrypting its stored setting with the same pswd1 value.
        RES_Pass.Text = DecryptString(My.Settings.RESERVIAPass, pswd1)
        SBPass.Text = DecryptString(My.Settings.SALONBORDPass, pswd1)
        PassWord.Text = DecryptString(My.Settings.Yoyaku_Pass, pswd1)
        Order.Visible = False


        ' When SAB is False, the history panel is shown here whatever the Settei caption says,
        ' even if SAB_Visible hid it earlier.
        If SAB = False Then RirekiPanel.Visible = True

        店舗ＩＤ呼出()
        Call 予約履歴呼出()

        ' The mail timer starts only after the store ID and the reservation history have been
        ' loaded.
        YoyakuMailTimer.Enabled = True

        Cover.Hide()
    End Sub
    ''' <summary>
    ''' Maps a clicked history cell to its row number and then jumps the calendar to that row's
    ''' date.
    ''' </summary>
    Private Sub Y_Rireki_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Index As Integer = 0
        Dim iNdex_I As Integer
        ' The search covers every row of the list, so a click on any row sets Index.
        For iNdex_I = 1 To Y_Namae.Length - 1
            ' Each row is checked in the order name, order, date. For example, clicking オーダー5 sets
            ' Index to 5.
            If Y_Namae(iNdex_I).Equals(sender) Then
                Index = iNdex_I
                Exit For
            End If
            If Y_Order(iNdex_I).Equals(sender) Then
                Index = iNdex_I
                Exit For
            End If
            If Y_Hiduke(iNdex_I).Equals(sender) Then
                Index = iNdex_I
                Exit For
            End If
        Next

        ' A sender that is not found leaves Index at 0 and nothing happens. A row with an empty
        ' name is also ignored, so blank rows do not move the calendar.
        If Index > 0 AndAlso Len(Y_Namae(Index).Text) <> 0 Then
            ' The row's date text is converted to a date here, so the text must be a valid date
            ' for the calendar update to succeed.
            MonthCarenderDate = Y_Hiduke(Index).Text
            Calendar.SelectionStart = Y_Hiduke(Index).Text
            Call ReadReservData(True)

            LblDate.Text = MonthCarenderDate
            LblYoubi.Text = MonthCarenderDate.ToString("dddd")
            ' The time check is repeated only when the selected day is today, matching what Load
            ' does for the current date.
            If DateTime.Now.Date = Calendar.SelectionStart.Date Then Call 時刻チェック()
        End If
    End Sub
    Private Sub No_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub Y_Zikan_Click(sender As Object, e As EventArgs)
    End Sub
End Class
