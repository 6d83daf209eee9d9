' Runs the reservation grid of the booking form and its settings panel. Clicks on the grid book a
' customer into a stylist's slot, open the menu list beside it, show an existing customer's chart
' or delete a booking. Other handlers rebuild the time table, mark the day as closed in the
' database and check a web login. The grid keeps the time in column 1, and from column 2 on each
' stylist has a pair of columns: the even column holds "number:name 様" and the odd column to its
' right holds the chosen menu items. DGV_CellClick stores the clicked cell in dgvc and dgvr and
' the stylist and time in SelectStylistNum and SelectTime before showing Order, and
' Order_SelectedIndexChanged reads those fields back.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.IO

Partial Public Class 予約表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a possible cancel first, then acts by column. Even columns from 2 on either delete a
    ''' booking in delete mode, open the chart when the cell starts with a customer number, search
    ''' by name when the cell holds text without a number, or book the empty cell and open the menu.
    ''' Odd columns open the menu only in the case checked below, and columns 0 and 1 do nothing.
    ''' </summary>
    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        'オーダーメニューを表示している場合

        DGV.Enabled = False    'ユーザーの操作を受け付けない
        ' While the menu is open, clicking the same customer cell again with its menu cell still
        ' empty cancels that registration. The name is cleared, the menu is hidden and the click
        ' ends here; regNameCol and regNameRow are set when the menu is opened further down.
        If Order.Visible = True Then
            '前回選択して変更する日時を選択した場合
            If regNameCol = e.ColumnIndex And regNameRow = e.RowIndex Then
                If DGV(e.ColumnIndex + 1, e.RowIndex).Value.ToString = "" Then
                    If e.ColumnIndex Mod 2 = 0 Then
                        SendMEssageToAttention(DGV(e.ColumnIndex, e.RowIndex).Value + "様の予約登録を中止しました。")
                        DGV(e.ColumnIndex, e.RowIndex).Value = ""
                        Order.Visible = False
                        DGV.Enabled = True
                        Exit Sub
                    End If
                End If

            End If
        End If

        '前回選択していない日時を選択した場合
        DGVCOL.Text = e.ColumnIndex
        DGVROW.Text = e.RowIndex

        ' Order_SelectedIndexChanged writes into the cell held by dgvc and dgvr, so they are
        ' updated on every click, even on the header row, which returns just after.
        dgvc = e.ColumnIndex
        dgvr = e.RowIndex
        If e.RowIndex < 0 Then
            DGV.Enabled = True
            Exit Sub
        End If
        Dim cellLen, ID As Integer
        cellLen = Len(DGV(e.ColumnIndex, e.RowIndex).Value.ToString) 'データがある場合は　IDを検索する。
        ' Val reads the leading digits and stops at the colon, so "12:name 様" gives 12 and a bare
        ' name gives 0. ID > 0 below marks a cell that belongs to a registered customer.
        ID = Val(DGV(e.ColumnIndex, e.RowIndex).Value.ToString)
        Dim btns As MsgBoxResult
        Dim MM, DD, yyyymmdd, yyyy年mm月dd日, yyyy_mm_DD, KokyakuNo As String
        Dim p As Integer
        Dim r As String
        Dim t As Integer
        ' Month and day are padded to two digits, so month 3 becomes "03". The three strings are
        ' the same date in the forms YYYYMMDD, YYYY年MM月DD日 and YYYY/MM/DD, and all three go to
        ' YoyakuDelete.
        MM = Calendar.SelectionStart.Date.Month
        If Len(MM) = 1 Then
            MM = "0" + MM
        End If
        DD = Calendar.SelectionStart.Date.Day
        If Len(DD) = 1 Then
            DD = "0" + DD
        End If
        yyyymmdd = Calendar.SelectionStart.Year.ToString & MM & DD
        yyyy年mm月dd日 = Calendar.SelectionStart.Year.ToString & "年" & MM & "月" & DD & "日"
        yyyy_mm_DD = Calendar.SelectionStart.Year.ToString & "/" & MM & "/" & DD
        KokyakuNo = ""
        p = 0
        r = ""
        t = 0


        ' Takes the customer number before the colon: "12:name 様" gives p = 2, r = "12" and t =
        ' 12. With no colon, IndexOf returns -1, Strings.Left throws on the negative length, the
        ' exception is swallowed and t stays 0.
        Try
            KokyakuNo = DGV(e.ColumnIndex, e.RowIndex).Value
            p = KokyakuNo.IndexOf(":")
            r = Strings.Left(KokyakuNo, p)
            t = Int(r)
        Catch ex As Exception

        End Try

        ' Column 0 and the time column 1 are ignored; from column 2 on, even columns are customer
        ' cells and odd columns are menu cells.
        If e.ColumnIndex > 1 Then
            If e.ColumnIndex Mod 2 = 0 Then
                Order.Visible = False
                ' The bracketed caption means delete mode, armed by 削除_Click. Clicking an empty
                ' cell in that mode only disarms it.
                If 削除.Text = "[予約の削除]" Then
                    If Len(DGV(e.ColumnIndex, e.RowIndex).Value.ToString) = 0 Then
                        削除.Text = "予約の削除"
                        削除.BackgroundImage = My.Resources.ggray_revev
                        DGV.Enabled = True
                        Exit Sub

                    End If
                    ' After confirmation the booking is removed through YoyakuDelete, using the
                    ' customer number t, the cell text, the date in its three forms and the first
                    ' five characters of the time cell.
                    btns = MsgBox(DGV(e.ColumnIndex, e.RowIndex).Value.ToString + " 様のご予約を削除しますか？", vbYesNo)
                    If btns = vbYes Then
                        Dim rstr As String
                        rstr = DGV(e.ColumnIndex, e.RowIndex).Value.ToString
                        Debug.Print(Strings.Left(DGV(1, e.RowIndex).Value.ToString, 5))
                        ' Each stylist owns two columns, so integer division gives the stylist
                        ' number: columns 4 and 5 both give 2.
                        SelectStylistNum = Val(e.ColumnIndex) \ 2
                        レゼルバ.Enabled = False   '自動登録時は無効
                        サロンボード.Enabled = False
                        YoyakuDelete(t, rstr, yyyymmdd, yyyy年mm月dd日, yyyy_mm_DD, Strings.Left(DGV(1, e.RowIndex).Value.ToString, 5))
                        レゼルバ.Enabled = True   '自動登録時は有効
                        サロンボード.Enabled = True
                        ' Both the customer cell and its menu cell are cleared before the
                        ' reservation file is saved, so the saved file no longer holds the
                        ' booking.
                        DGV(e.ColumnIndex, e.RowIndex).Value = ""
                        DGV(e.ColumnIndex + 1, e.RowIndex).Value = ""
                        予約ファイル保存(True)
                        予約ファイル保存(False) '来店なしを更新する
                        削除.Text = "予約の削除"
                        削除.BackgroundImage = My.Resources.ggray_revev
                        ' Thread.Sleep blocks the UI thread, so the grid stays disabled for at
                        ' least one second after a deletion.
                        Threading.Thread.Sleep(1000)
                        DGV.Enabled = True
                        Exit Sub
                    End If
                    DGV.Enabled = True
                    Exit Sub

                Else
                    ' A cell that starts with a customer number opens that customer's chart
                    ' instead of being booked again.
                    If ID > 0 Then
                        Data顧客.No.Text = Trim(Str(ID))
                        カルテ表示(False)
                        DGV.Enabled = True
                        Exit Sub
                    End If
                End If
                ' Text without a leading number is treated as a name and searched for;
                ' frgYoyakuView is raised only for the duration of the search.
                If Val(KokyakuNo) = 0 And Len(KokyakuNo) > 0 Then
                    frgYoyakuView = True
                    名前検索(KokyakuNo) 'このサブでDGV.enabled=Trueとしている
                    'サブのバグがあるため、ここで上書きしている
                    frgYoyakuView = False   '二重カルテ表示の対策
                    DGV.Enabled = True
                    Exit Sub
                End If
                ' An empty customer cell is booked for the customer currently shown in Data顧客. Its
                ' position is kept in regNameCol and regNameRow so that a second click on it can
                ' cancel the booking.
                DGV(e.ColumnIndex, e.RowIndex).Value = Data顧客.No.Text + ":" + Data顧客.名前.Text + " 様"
                regNameCol = e.ColumnIndex
                regNameRow = e.RowIndex
                SetOrder()
                ' The menu list is laid over the menu cell to the right, taking that cell's height
                ' and its position offset by the grid's own position.
                Order.Height = DGV.GetCellDisplayRectangle(Val(e.ColumnIndex + 1), Val(e.RowIndex), False).Height   '行の高さを設定
                Order.Top = DGV.Top + DGV.GetCellDisplayRectangle(Val(e.ColumnIndex + 1), Val(e.RowIndex), False).Top '指定行の始点座標を読み取る
                Order.Left = DGV.Left + DGV.GetCellDisplayRectangle(Val(e.ColumnIndex + 1), Val(e.RowIndex), False).Left   '指定行の始点座標を読み取る
                ' SelectTime and SelectStylistNum are read when a menu item is picked.
                SelectTime = DGV.Item(1, e.RowIndex).Value.ToString
                SelectStylistNum = Val(e.ColumnIndex) \ 2
                Order.Visible = True
                Order.BringToFront()
                Order.Text = "メニュー"

                DGV.Enabled = True
            Else
                Debug.Print(DGV(e.ColumnIndex - 1, e.RowIndex).Value.ToString)
                ' A menu cell opens the menu only when its customer cell holds text whose Val is
                ' 0, that is, a name without a customer number. The list is then placed one row
                ' height below the clicked cell.
                If Len(DGV(e.ColumnIndex - 1, e.RowIndex).Value.ToString) <> 0 And Val(DGV(e.ColumnIndex - 1, e.RowIndex).Value.ToString) = 0 Then
                    SetOrder()
                    Order.Height = DGV.GetCellDisplayRectangle(Val(e.ColumnIndex), Val(e.RowIndex), False).Height   '行の高さを設定
                    Order.Top = DGV.Top + DGV.GetCellDisplayRectangle(Val(e.ColumnIndex), Val(e.RowIndex), False).Top + Order.Height '指定行の始点座標を読み取る
                    Order.Left = DGV.Left + DGV.GetCellDisplayRectangle(Val(e.ColumnIndex), Val(e.RowIndex), False).Left   '指定行の始点座標を読み取る
                    SelectTime = DGV.Item(1, e.RowIndex).Value.ToString
                    SelectStylistNum = Val(e.ColumnIndex) \ 2
                    Order.Visible = True
                    Order.BringToFront()
                    Order.Text = "メニュー"
                    DGV.Enabled = True

                    Exit Sub
                End If
                DGV.Enabled = True
            End If
        Else
            DGV.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the staff names Stuff(1) to Stuff(30) into the headers of columns 2, 4, ... 60. The
    ''' header height is set to the largest Label_width width measured after each name is assigned,
    ''' with a minimum of 4. If the grid has fewer columns, the exception stops the loop, keeps the
    ''' headers already written and shows the message.
    ''' </summary>
    Private Sub 担当呼出()
        Dim w As Integer

        w = 4
        Try
            For i = 1 To 30

                DGV.Columns(i * 2).HeaderText = Stuff(i)
                Label_width.Text = Stuff(i)
                If w < Label_width.Width Then
                    w = Label_width.Width
                End If
            Next i
            DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            DGV.ColumnHeadersHeight = w
        Catch ex As Exception
            Message_Show("予約表：担当呼出 ■　" & ex.Message)
            ChkErrMess(ex.Message)
            Exit Sub

        End Try
    End Sub

    Private Sub Label_width_Click(sender As Object, e As EventArgs) Handles Label_width.Click

    End Sub

    Private Sub Open_LostFocus(sender As Object, e As EventArgs) Handles Open.LostFocus
        Open.Enabled = True

    End Sub
    Private Sub Open_TextChanged(sender As Object, e As EventArgs) Handles Open.TextChanged

    End Sub
    ''' <summary>
    ''' Returns True only when every cell from column 2 on, excluding the last row, is empty. As
    ''' soon as a booking is found, Open, CloseTime and Span are disabled under an explanatory group
    ''' caption. Otherwise they are re-enabled together with ChgTimeTable. A cell that throws shows
    ''' a message and is then treated as empty.
    ''' </summary>
    Public Function srchReserv()
        Cursor.Current = Cursors.WaitCursor
        Me.Enabled = False    'ユーザーの操作を受け付けない
        For j = 2 To DGV.ColumnCount - 1
            For i = 0 To DGV.RowCount - 2
                Try
                    If Len(DGV(j, i).Value.ToString) <> 0 Then
                        GroupBox1.Text = "予約が存在する場合　変更できません"
                        Open.Enabled = False
                        CloseTime.Enabled = False
                        Span.Enabled = False
                        Me.Enabled = True
                        Cursor.Current = Cursors.Default
                        Return (False)
                    End If
                Catch ex As Exception
                    MsgBox("srchreserv:" + ex.Message + Str(j) + " " + Str(i))
                    ChkErrMess(ex.Message)
                End Try
            Next i
        Next j
        Me.Enabled = True
        GroupBox1.Text = "タイムテーブルの作成/修正"
        Open.Enabled = True
        CloseTime.Enabled = True
        Span.Enabled = True
        ChgTimeTable.Enabled = True
        Cursor.Current = Cursors.Default
        Return (True)
    End Function
    ''' <summary>
    ''' Tints the label and time cells of each row that holds at least one booking. Empty rows are
    ''' reset to Ivory only while column 2 is scanned, and column 2 comes first, so later columns
    ''' can only turn a row Linen, never back. An exception ends the scan of the current column
    ''' only.
    ''' </summary>
    Private Sub DGVtimeColor()
        DGV.BackColor = Color.Ivory
        DGV.AlternatingRowsDefaultCellStyle.BackColor = Color.FloralWhite
        For j = 2 To DGV.ColumnCount - 1
            For i = 0 To DGV.RowCount - 2
                Try
                    If Len(DGV(j, i).Value.ToString) <> 0 Then
                        DGV(0, i).Style.BackColor = Color.Linen
                        DGV(1, i).Style.BackColor = Color.Linen
                        My.Application.DoEvents()
                    ElseIf j = 2 Then
                        DGV(0, i).Style.BackColor = Color.Ivory
                        DGV(1, i).Style.BackColor = Color.Ivory
                    End If
                Catch ex As Exception
                    MsgBox("srchreserv:" + ex.Message + Str(j) + " " + Str(i))
                    ChkErrMess(ex.Message)
                    Exit For
                End Try
            Next i
        Next j
    End Sub

    Private Sub Span_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Span.LostFocus
        Span.Enabled = True

    End Sub
    Private Sub Span_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Span.TextChanged

    End Sub

    Private Sub ChgTimeTable_Click(sender As Object, e As EventArgs) Handles ChgTimeTable.Click
        ' The time table may be rebuilt only while the day has no bookings. Gen_RsvTime
        ' regenerates the slots for the calendar date, the file is reloaded into the grid, and for
        ' today's date 時刻チェック runs as well.
        If srchReserv() Then
            Dim y, m, d As String
            y = Calendar.SelectionStart.Year
            m = Calendar.SelectionStart.Month
            d = Calendar.SelectionStart.Day
            Gen_RsvTime(y, m, d)
            予約ファイル表示(y, m, d, Page.Text, True)

            If MonthCarenderDate = Date.Now.Date Then
                時刻チェック()
            End If

        Else
            SendMEssageToAttention("変更不可です。")
            ChgTimeTable.Enabled = True
        End If
    End Sub
    Private Sub ChgTimeTable_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub ChgTimeTable_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ChgTimeTable.Enabled = True

    End Sub
    Private Sub DGV_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGV.CellMouseClick

        ' Clicks are ignored while the menu is open, so a pending menu choice keeps its row.
        If Order.Visible Then
            Exit Sub
        End If
        DGV_ROW.Text = e.RowIndex.ToString
        DGV_COL.Text = e.ColumnIndex.ToString
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' On today's date an empty slot whose time has already passed is not highlighted. Column 1
        ' must hold a TimeSpan, otherwise CType throws.
        If MonthCarenderDate = Date.Now.Date And CType(DGV(1, e.RowIndex).Value, TimeSpan) < Date.Now.TimeOfDay And DGV(e.ColumnIndex, e.RowIndex).Value.ToString = "" Then
            Try
            Catch ex As Exception
            End Try
            DGV.Enabled = True

            Exit Sub
        End If
        'ここらにあると、dataviewが書き込み中になってエラーになる。
        DGV.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Olive '　背景色
        row.Text = e.RowIndex.ToString
        ' The row is highlighted here and the rest of the work is left to the TimerDGV_MouceClick
        ' tick instead of running inside the click event.
        TimerDGV_MouceClick.Enabled = True
    End Sub
    Private Sub DGV_Click(sender As Object, e As EventArgs) Handles DGV.Click

    End Sub

    ''' <summary>
    ''' Fills Order with each accounting item whose ReziSyubetu(i) contains "+", shown as Str(i)
    ''' plus ":" and the name; Str adds a leading space, so item 3 reads " 3:". "クリア" is then
    ''' appended as the last entry, a position that Order_SelectedIndexChanged relies on. The width
    ''' is the widest name measured through Label_width plus 50.
    ''' </summary>
    Public Sub SetOrder()
        Dim wid As Integer

        Order.Items.Clear()
        wid = 0
        While True
            Try
                For i = 1 To KaikeiKoumokuMax
                    If InStr(ReziSyubetu(i), "+") Then
                        Order.Items.Add(Str(i) + ":" + ReziKoumoku(i))

                        Label_width.Text = ReziKoumoku(i)
                        If Label_width.Width > wid Then
                            wid = Label_width.Width
                        End If


                    End If
                Next
            Catch ex As Exception
                ' If reading the item arrays fails, inpレジ is shown and hidden at once and the
                ' whole pass is retried. The loop ends only after a pass completes without an
                ' exception.
                inpレジ.Show()
                inpレジ.Hide()
                Continue While
            End Try
            Exit While
        End While
        Order.Items.Add("クリア")
        Order.Width = wid + 50
    End Sub
    ''' <summary>
    ''' Reads up to KaikeiKoumokuMax lines of the Shift_JIS file Koumoku.dat into inpレジ.項目(1), 項目(2)
    ''' and onward; a shorter file leaves the remaining boxes unchanged. Failures to create
    ''' SetteiDir are ignored, so the read reports its own error.
    ''' </summary>
    Private Sub 項目呼出()
        Dim pathNm As String
        pathNm = SetteiDir + "Koumoku.dat"
        Try
            Dim di As DirectoryInfo = Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception
        End Try
        Try
            Dim sr As New StreamReader(pathNm,
            System.Text.Encoding.GetEncoding("shift_jis"))
            Dim i As Integer = 1
            Dim htext As String

            While sr.Peek() > -1
                inpレジ.項目(i).Text = sr.ReadLine
                htext = inpレジ.項目(i).Text
                i = i + 1
                If i > KaikeiKoumokuMax Then
                    Exit While
                End If
            End While

            sr.Close()

        Catch ea As Exception
            Message_Show("会計項目呼出 ■　" & ea.Message)
            ChkErrMess(ea.Message)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Applies the picked menu item to the cell that DGV_CellClick stored in dgvc and dgvr. The
    ''' last index is "クリア" and empties the clicked cell. Any other item's text is appended to the
    ''' menu cell: the clicked cell for odd columns, or the one to its right when a customer cell
    ''' was clicked.
    ''' </summary>
    Private Sub Order_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Order.SelectedIndexChanged
        Dim s As String

        Order.Visible = False
        DGV.Enabled = False
        OrderHideCount = 0

        Try

        Catch ex As Exception
            Exit Sub
        End Try
        s = Order.SelectedItem
        If DGV(dgvc, dgvr).Value.ToString = "" Then

        End If
        DGV(dgvc, dgvr).Style.BackColor = Color.Beige
        My.Application.DoEvents()
        If Order.SelectedIndex = Order.Items.Count - 1 Then
            DGV(dgvc, dgvr).Value = "" 'クリアの場合
        Else
            If dgvc Mod 2 <> 0 Then
                DGV(dgvc, dgvr).Value = DGV(dgvc, dgvr).Value + " " + s
            Else
                DGV(dgvc + 1, dgvr).Value = DGV(dgvc + 1, dgvr).Value + " " + s
            End If
        End If
        ' For a real item the reservation file is saved with 予約ファイル保存2, and the booking is
        ' registered through YoyakuTouroku with the stylist, the time and the item's index in
        ' Order.
        If s = "クリア" Then
            DGV.Enabled = True
            Exit Sub
        Else

            予約ファイル保存2()
            If s = "クリア" Or s = "" Then
                Order.Text = "メニュー"
            Else


                ' YoyakuMail is built from today's month and day plus the clicked column and row,
                ' so it changes with the cell and the day.
                YoyakuMail = "sab" + Date.Now.Month.ToString + Date.Now.Day.ToString + dgvc.ToString + dgvr.ToString + "@gmail.com"
                レゼルバ.Enabled = False   '自動登録時は無効
                サロンボード.Enabled = False
                YoyakuTouroku(SelectStylistNum, SelectTime, Order.SelectedIndex)
                Order.Visible = False
                レゼルバ.Enabled = True   '自動登録時は有効
                サロンボード.Enabled = True
            End If
            DGV.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles delete mode; the bracketed caption is the armed state that DGV_CellClick checks.
    ''' </summary>
    Private Sub 削除_Click(sender As Object, e As EventArgs) Handles 削除.Click
        If 削除.Text = "予約の削除" Then
            削除.Text = "[予約の削除]"
            削除.BackgroundImage = My.Resources.ggray_revev
        Else
            削除.Text = "予約の削除"
            削除.BackgroundImage = My.Resources.ggray_revev
        End If
        Order.Visible = False
        ' Setting WebDocumentCompleted ends the final wait of the login routine below, because
        ' that loop pumps messages and can see this click.
        WebDocumentCompleted = True
    End Sub
    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs)
    End Sub

    Private Sub SetWorkingHour_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
    Private Sub SetWorkingHour_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub SetWorkingHour_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' In the working-hour grid, entering any column after column 2 only shows a notice that
        ' the weekday cannot be changed.
        If e.ColumnIndex > 2 Then
            SendMEssageToAttention("曜日変更不可です。")
        End If

    End Sub
    Private Sub SetWorkingHour_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Youbi7.Click

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click

    End Sub

    Private Sub GroupBox2_Enter_1(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub OpenZi1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles OpenZi1.KeyPress

    End Sub

    Private Sub OpenZi1_TextChanged(sender As Object, e As EventArgs) Handles OpenZi1.TextChanged

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim rnum As Integer
        ' Saves the business hours once for each of the rows 1 to 7.
        For rnum = 1 To 7
            予約営業時間保存(rnum)
        Next

    End Sub

    ''' <summary>
    ''' Switches between working day and closed day. Marking the day closed disables the grid and
    ''' calls YasumiTourokuRESERVA; in both cases Set予約定休日 then stores the new state. The button
    ''' stays disabled meanwhile, so a click during the work cannot start it again.
    ''' </summary>
    Private Sub 定休_Click(sender As Object, e As EventArgs) Handles 定休.Click
        定休.Enabled = False
        If 定休.Text = "稼動日" Then
            定休.Text = "定休日"
            DGV.Enabled = False
            定休.BackgroundImage = My.Resources.ggray_revev
            YasumiTourokuRESERVA()
        Else
            定休.Text = "稼動日"
            DGV.Enabled = True
            定休.BackgroundImage = My.Resources.ggray_revev
        End If
        Set予約定休日()
        定休.Enabled = True
    End Sub
    ''' <summary>
    ''' Stores the closed-day flag in the Teikyuu row with ID 1: 1 for 定休日 and 0 for 稼動日, read from
    ''' the button caption that 定休_Click has just changed.
    ''' </summary>
    Private Sub Set予約定休日()
        Dim A As New SqlConnection
        Dim cmd As New SqlCommand

        Dim strSQL As String
        strSQL = SQL_FN_Dir + "Reserv\" + FileName + SQL_FN_Ext
        A.ConnectionString = strSQL
        ' Opening is retried until it succeeds; after a SqlException the message goes to
        ' frmCaution and ChkSql runs before the next attempt. Any other exception leaves the loop
        ' with the connection closed, and the update below then fails into its message handler.
        Do
            My.Application.DoEvents()
            Try
                A.Open()        '接続するデータソースをオープン
            Catch ex As SqlException
                frmCaution.Mess.Text = ex.Message
                ChkSql()
                Continue Do
            Catch ex As Exception
            End Try
            Exit Do
        Loop
        cmd.Connection = A  'コマンドのコネクションを設定

        Select Case 定休.Text
            Case "稼動日"
                cmd.CommandText = "update Teikyuu set Yasumi = 0 where ID=1"
            Case "定休日"
                cmd.CommandText = "update Teikyuu set Yasumi = 1 where ID=1"
        End Select
        Try

            ' ExecuteScalar only runs the update; its result is discarded.
            cmd.ExecuteScalar() '（１つのデータを返す）

        Catch ex As Exception
            Message_Show("予約表：Set予約定休日 ■　" & ex.Message)
            ChkErrMess(ex.Message)
        End Try
        A.Close()
    End Sub

    Private Sub Yasumi_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label51_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Stores the typed password through EncryptString in the application settings, then logs in
    ''' with the WB browser form. The word ダッシュボード in the resulting page body counts as a successful
    ''' login. WB's title is changed for the attempt and restored afterwards, and the form is hidden
    ''' again.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BtnEDISON.Click
        My.Settings.EDISONPass = EncryptString(EdisonPass.Text, pswd1)
        WB.Hide()
        WB.Show()
        Dim oldTitle As String = WB.Title.Text
        WB.Title.Text = "EDISONへのログイン"
        LoginEDISON()
        If InStr(WB.Web.Document.Body.InnerText, "ダッシュボード") Then
            SendMEssageToAttention("ID、PAssの確認ができました。")
        Else
            MsgBox("ログインできませんでした。")
        End If
        WB.Hide()
        WB.Title.Text = oldTitle

    End Sub
    ''' <summary>
    ''' Logs out first so that the login page, not an existing session, is loaded. It then fills the
    ''' inputs named email and password from EdisonID and EdisonPass and clicks the input named
    ''' login. The wait loops pump messages until the browser reports Complete, so other handlers
    ''' can run while they wait.
    ''' </summary>
    Private Sub LoginEDISON()
        Dim Element As HtmlElement   'Webページ上の１項目
        Dim EdizonurlLogout As String = "https://edisone.jp/str/logout/"
        Dim EdizonurlLogin As String = "https://edisone.jp/str/login/"
        ' Navigate でWebページを読み込む
        WB.Web.Navigate(EdizonurlLogout)
        'Readystateプロパティが完了になるまで待つ
        Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop
        Thread.Sleep(100)
        WB.Web.Navigate(EdizonurlLogin)

        'Readystateプロパティが完了になるまで待つ
        Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop
        Thread.Sleep(100)
        ' The flag is cleared before the submit, so the final wait lasts until something sets it
        ' to True after the click.
        WebDocumentCompleted = False
        For Each Element In WB.Web.Document.GetElementsByTagName("input")
            Select Case Element.GetAttribute("Name")
                Case "email"
                    Element.Focus()
                    Application.DoEvents()
                    Thread.Sleep(100)
                    ' Each field is focused before its value is set, with short pauses and message
                    ' pumping around both steps.
                    Element.SetAttribute("value", EdisonID.Text)  'ページ上のテキストボックスにあたる項目に文字を設定される
                    Application.DoEvents()
                    Thread.Sleep(100)
                Case "password"
                    Element.Focus()
                    Application.DoEvents()
                    Thread.Sleep(100)
                    Element.SetAttribute("value", EdisonPass.Text)  'ページ上のテキストボックスにあたる項目に文字を設定される
                    Application.DoEvents()
                    Thread.Sleep(100)
            End Select
        Next
        Application.DoEvents()
        WB.Web.Document.GetElementsByTagName("INPUT").GetElementsByName("login").Item(0).InvokeMember("click")
        'Readystateプロパティが完了になるまで待つ
        Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop
        Do Until WebDocumentCompleted = True
            Application.DoEvents()
        Loop
        ' Saving the settings here also persists the encrypted password that the button handler
        ' assigned before calling this routine.
        My.Settings.Save()
        Application.DoEvents()
        Thread.Sleep(100)
    End Sub
End Class
