' Loads, shows and edits a per-day reservation grid of time slots against stylists. Each day has
' its own SQL Server database named year\month-day, whose T_yoyaku table holds one row per time
' slot (時間割) with a customer (顧客名n) and an order (オーダーn) column per stylist n. 予約ファイル表示 creates or
' opens that database, SQLtoDGV binds it to DGV and marks closed days, and column visibility pages
' through stylists six at a time. TakeYoyakuDataReserva scrapes one booking from a web page into
' shared fields, and YoyakuTourokuSBMail passes such values on to be set or cleared. The remaining
' handlers check opening, closing and last-booking time boxes on Enter and store the opening,
' closing and span settings.
Option Strict Off
Imports System.IO
Imports System.Data.SqlClient
Imports System.Threading

Partial Public Class 予約表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Logs in, loads ReservaURL in WB and reads one booking from the page text into the class
    ''' fields Y_Menu, Stylist, Nen, Tuki, Hi, Zikan and Shimei. Fields the page does not supply
    ''' keep their previous values.
    ''' </summary>
    Private Sub TakeYoyakuDataReserva(ReservaURL As String)

        WB.Show()
        Application.DoEvents()

        LoginRESERVA()

        Dim q As Integer
        Dim m As String

        ' If the page text after login contains 正しくありません, the login counts as failed and nothing
        ' is navigated or parsed.
        If InStr(WB.Web.Document.Body.InnerText, "正しくありません") Then
            MsgBox("ログインが失敗しました。メールアドレスまたはパスワードを確認してください。")
            Exit Sub
        End If

        ' The flag is cleared before navigating so the second loop waits for a completion from
        ' this navigation and not an earlier one. DoEvents keeps browser events flowing while the
        ' loops spin.
        WebDocumentCompleted = False
        WB.Web.Navigate(ReservaURL)
        While WB.Web.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While

        While WebDocumentCompleted = False
            Application.DoEvents()
        End While

        System.Threading.Thread.Sleep(100)

        Dim lines = WB.Web.Document.Body.OuterText.Split(CChar(vbCr))
        Debug.Print(WB.Web.Document.Body.OuterText)
        For i = 1 To lines.Length - 1
            Dim r = lines(i)
            Debug.Print(r)
            ' A 予約番号 line holds space-separated label and value tokens. Each label token ends in *
            ' and is followed by its value.
            If InStr(r, "予約番号") > 0 Then
                Dim pa = r.Split(CChar(" "))

                For q = 1 To pa.Length - 1
                    ' The value is the next token, so q is advanced onto it. Exit For after the
                    ' date means any label after 予約日時* is not read.
                    If pa(q) = "サービス*" Then
                        q += 1
                        Y_Menu = Trim(pa(q))
                    ElseIf pa(q) = "担当者*" Then
                        q += 1
                        Stylist = Trim(pa(q))
                    ElseIf pa(q) = "予約日時*" Then
                        q += 1
                        Debug.Print(pa(q))
                        ' The date token is year/month/day. It is split into Nen, Tuki and Hi as
                        ' strings, left unpadded.
                        Dim w() = pa(q).Split(CChar("/"))

                        Nen = w(0)
                        Tuki = w(1)
                        Hi = w(2)
                        q += 1
                        m = pa(q)
                        ' The time token is a range, and Zikan is its start. For example,
                        ' "10:00～11:00" gives nx = 5 and Zikan = "10:00".
                        Dim nx = m.IndexOf("～")

                        Zikan = Strings.Left(m, CInt(nx))
                        Exit For
                    End If
                Next
            End If


            ' On the first line containing 氏名, tokens 1 and 2 are joined with one space into
            ' Shimei, and the scan of the page ends there.
            If InStr(r, "氏名") > 0 Then
                Dim pa = r.Split(CChar(" "))
                If q < pa.Length Then m = pa(q)
                Dim tim = pa(2)
                Dim yotei = pa(1)

                Shimei = yotei + " " + tim

                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' YoyakuMode chooses the action: above 0 sends the booking to YoyakuSBSet, 0 does nothing, and
    ''' below 0 clears it through YoyakuSBDel. Both calls get Ts_Mai and Tm_Mai, which are the month
    ''' and day before zero padding.
    ''' </summary>
    Public Sub YoyakuTourokuSBMail(YoyakuMode As Integer, Nen As String, Tuki As String, HI As String, Zikan As String, Shimei As String, Stylist As String, Y_Menu As String)
        Dim Ts_Mai As String = ""
        Dim Tm_Mai As String = ""
        Ts_Mai = Tuki : Tm_Mai = HI
        If Len(Tuki) = 1 Then Tuki = "0" + Tuki
        If Len(HI) = 1 Then HI = "0" + HI
        If YoyakuMode > 0 Then
            Dim Dx = Nen + Tuki + HI
            Dx = Nen + "\" + Ts_Mai + "-" + Tm_Mai

            YoyakuSBSet(Nen, Ts_Mai, Tm_Mai, Zikan, Shimei, Stylist, Y_Menu)
            Exit Sub
        ElseIf YoyakuMode = 0 Then
            Exit Sub
        End If

        ' Val drops leading zeros from the day, so "07" becomes "7" and matches the unpadded day
        ' used in the database name.
        Tm_Mai = Val(Tm_Mai)
        YoyakuSBDel(Nen, Ts_Mai, Tm_Mai, Zikan, Shimei, Stylist, Y_Menu)
    End Sub
    ''' <summary>
    ''' Clears one stylist's customer and order cells in the Zikan slot of that day's database. The
    ''' month is normalised as well, so Tuki "04" with HI "7" gives Nen\4-7.
    ''' </summary>
    Private Sub YoyakuSBDel(Nen As String, Tuki As String, HI As String, Zikan As String, Shimei As String, Stylist As String, Y_Menu As String)
        Dim DbName As String = Nen + "\" + Trim(Str(Int(Val(Tuki)))) + "-" + HI
        Dim St As Integer = 0
        Dim stf As Integer = 1
        Dim id As Integer = -1
        ' Looks up the stylist's number in Stuff(1 to 30). If no name matches, stf stays 1, so
        ' stylist 1's cells are the ones cleared.
        For St = 1 To 30
            If Stuff(St) = Stylist Then
                stf = St
                Exit For
            End If
        Next
        Dim con As New SqlConnection
        Dim cmd As New SqlCommand

        con.Close()
        con.Dispose()
        con.ConnectionString = SQL_FN_Dir + "Reserv\" + DbName + SQL_FN_Ext
        ' If the database cannot be opened, the error is reported, ChkSql is called and nothing is
        ' cleared.
        Try
            con.Open()
        Catch ex As Exception
            ChkErrMess(ex.Message)
            Call ChkSql()
            My.Application.DoEvents()
            Exit Sub
        End Try

        cmd.Connection = con
        ' 時間割 values carry seconds, so "10:00" is matched as "10:00:00". The column name is built
        ' from stf because a column name cannot be passed as a parameter.
        cmd.Parameters.AddWithValue("@Zikan", Zikan + ":00")
        cmd.CommandText = "update T_yoyaku set 顧客名" + Trim(Str(stf)) + " = N'' where 時間割 = @Zikan"

        Debug.Print(cmd.CommandText)

        Try
            cmd.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Reuses the same command and @Zikan parameter. This update runs even if the first one
        ' failed.
        cmd.CommandText = "update T_yoyaku set オーダー" + Trim(Str(stf)) + " = N'' where 時間割 = @Zikan"

        Debug.Print(cmd.CommandText)

        Try
            cmd.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
            ChkErrMess(ex.Message)
        End Try

        con.Close()
        con.Dispose()
        cmd.Dispose()

        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' On Enter, finds which Open_Zi element raised the event, searching from index 1. The box is
    ''' cleared unless Val gives 0 to 24. Non-numeric text reads as 0 and is kept.
    ''' </summary>
    Private Sub Open_Zi_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim I As Integer = -1
        If e.KeyChar = vbCr Then
            Dim n As Integer
            For n = 1 To Open_Zi.Length - 1
                If Open_Zi(n).Equals(sender) Then
                    I = n
                    Exit For
                End If
            Next
            Dim v = Val(Open_Zi(I).Text)

            If v >= 0 And v <= 24 Then
            Else
                MsgBox("数値は0から24までです。")
                Open_Zi(I).Text = ""
            End If
        End If
    End Sub

    Private Sub Open_Fun_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim I As Integer = -1
        If e.KeyChar = vbCr Then
            Dim n As Integer
            For n = 1 To Open_Fun.Length - 1
                If Open_Fun(n).Equals(sender) Then
                    I = n
                    Exit For
                End If
            Next
            ' Pads the minutes to two digits, e.g. "5" becomes "05".
            Do Until Len(Open_Fun(I).Text) > 1
                Open_Fun(I).Text = "0" + Open_Fun(I).Text
            Loop

            ' The range is checked after padding, so an empty box becomes "00" and passes.
            Dim v = Val(Open_Fun(I).Text)

            If v >= 0 And v <= 60 Then
            Else
                MsgBox("数値は0から60までです。")
                Open_Fun(I).Text = ""
            End If
        End If
    End Sub

    Private Sub Open_Fun_TextChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Close_Zi counterpart of Open_Zi_KeyPress, with the same lookup by sender and the same 0 to
    ''' 24 check.
    ''' </summary>
    Private Sub Close_Zi_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim I As Integer = -1
        If e.KeyChar = vbCr Then
            Dim n As Integer
            For n = 1 To Close_Zi.Length - 1
                If Close_Zi(n).Equals(sender) Then
                    I = n
                    Exit For
                End If
            Next
            Dim v = Val(Close_Zi(I).Text)

            If v >= 0 And v <= 24 Then
            Else
                MsgBox("数値は0から24までです。")
                Close_Zi(I).Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Close_Fun counterpart of Open_Fun_KeyPress: it pads to two digits, then checks 0 to 60.
    ''' </summary>
    Private Sub Close_Fun_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim I As Integer = -1
        If e.KeyChar = vbCr Then
            Dim n As Integer
            For n = 1 To Close_Fun.Length - 1
                If Close_Fun(n).Equals(sender) Then
                    I = n
                    Exit For
                End If
            Next
            Do Until Len(Close_Fun(I).Text) > 1
                Close_Fun(I).Text = "0" + Close_Fun(I).Text
            Loop

            Dim v = Val(Close_Fun(I).Text)

            If v >= 0 And v <= 60 Then
            Else
                MsgBox("数値は0から60までです。")
                Close_Fun(I).Text = ""
            End If
        End If
    End Sub
    Private Sub Close_Fun_TextChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' The SaisyuuUketuke boxes are indexed by weekday, 1 = Sunday to 7, matching how 時刻チェック reads
    ''' SaisyuuUketuke_Zi(w) and SaisyuuUketuke_Fun(w).
    ''' </summary>
    Private Sub SaisyuuUketuke_Zi_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim I As Integer = -1
        If e.KeyChar = vbCr Then
            Dim n As Integer
            For n = 1 To SaisyuuUketuke_Zi.Length - 1
                If SaisyuuUketuke_Zi(n).Equals(sender) Then
                    I = n
                    Exit For
                End If
            Next
            Dim v = Val(SaisyuuUketuke_Zi(I).Text)

            If v >= 0 And v <= 24 Then
            Else
                MsgBox("数値は0から24までです。")
                SaisyuuUketuke_Zi(I).Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Minutes are padded like Close_Fun before the 0 to 60 check, so "5" is stored as "05".
    ''' </summary>
    Private Sub SaisyuuUketuke_Fun_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim I As Integer = -1
        If e.KeyChar = vbCr Then
            Dim n As Integer
            For n = 1 To SaisyuuUketuke_Fun.Length - 1
                If SaisyuuUketuke_Fun(n).Equals(sender) Then
                    I = n
                    Exit For
                End If
            Next
            Do Until Len(SaisyuuUketuke_Fun(I).Text) > 1
                SaisyuuUketuke_Fun(I).Text = "0" + SaisyuuUketuke_Fun(I).Text
            Loop

            Dim v = Val(SaisyuuUketuke_Fun(I).Text)

            If v >= 0 And v <= 60 Then
            Else
                MsgBox("数値は0から60までです。")
                SaisyuuUketuke_Fun(I).Text = ""
            End If
        End If

    End Sub
    Private Sub SaisyuuUketuke_Fun_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub Span_Time_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub ToolStripLabel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripLabel2.Click

    End Sub

    Private Sub Open_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Open.GotFocus

    End Sub

    ''' <summary>
    ''' Enter stores the numeric value of Open in My.Settings.Reserv_Open. Any other key changes
    ''' nothing.
    ''' </summary>
    Private Sub Open_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Open.KeyPress
        If e.KeyChar = vbCr Then
            My.Settings.Reserv_Open = Val(Open.Text)
        End If
    End Sub
    Private Sub CloseTime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseTime.GotFocus

    End Sub

    ''' <summary>
    ''' Same as Open_KeyPress, for the closing hour in Reserv_Close.
    ''' </summary>
    Private Sub Close_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CloseTime.KeyPress
        If e.KeyChar = vbCr Then
            My.Settings.Reserv_Close = Val(CloseTime.Text)
        End If
    End Sub

    Private Sub Span_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Span.GotFocus

    End Sub

    ''' <summary>
    ''' Same as Open_KeyPress, for the slot span in Reserv_Span.
    ''' </summary>
    Private Sub Span_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Span.KeyPress
        If e.KeyChar = vbCr Then
            My.Settings.Reserv_Span = Val(Span.Text)
        End If
    End Sub

    Private Sub Calendar_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles Calendar.DateChanged

    End Sub

    ''' <summary>
    ''' Returns whether the Yasumi checkbox for the calendar's selected weekday is checked. Weekday
    ''' with Sunday first gives 1 for Sunday through 7 for Saturday, so Yasumi(1) to Yasumi(7) are
    ''' the ones used.
    ''' </summary>
    Private Function chkCloseDay()

        Dim w = Weekday(Calendar.SelectionStart.Date, FirstDayOfWeek.Sunday)
        Dim r As Boolean
        Try
            r = Yasumi(w).Checked
        Catch ex As Exception
            MsgBox(ex.Message)
            ChkErrMess(ex.Message)

        End Try

        Return Yasumi(w).Checked
    End Function

    ''' <summary>
    ''' Restyles rows against the clock: the ID and 時間割 cells get the Info colour, and slots earlier
    ''' than the current time of day turn light gray. Only the time of day is compared, not the
    ''' selected date.
    ''' </summary>
    Public Sub 時刻チェック()

        Dim w = Weekday(Calendar.SelectionStart.Date, FirstDayOfWeek.Sunday)

        DGV.BackgroundColor = Color.White

        For n = 0 To DGV.RowCount - 1

            DGV.Item(0, n).Style.BackColor = SystemColors.Info
            DGV.Item(1, n).Style.BackColor = SystemColors.Info

            ' Val stops at the first colon of the time text, so "10:30:00" reads as 10 and every
            ' slot in hour 0 is skipped.
            If Val(DGV.Item(1, n).Value.ToString()) > 0 Then
                If CType(DGV.Item(1, n).Value, TimeSpan) < Now.TimeOfDay Then
                    DGV.Rows(n).DefaultCellStyle.BackColor = Color.LightGray

                End If

                ' The last booking time for the selected weekday; Val reads an empty box as 0.
                Dim Ze As New TimeSpan(CInt(Val(SaisyuuUketuke_Zi(w).Text)), CInt(Val(SaisyuuUketuke_Fun(w).Text)), 0)

                If CType(DGV.Item(1, n).Value, TimeSpan) >= Ze Then
                    Continue For

                End If

            End If

        Next

    End Sub

    Private Sub CloseTime_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseTime.LostFocus
        CloseTime.Enabled = True
    End Sub

    Private Sub CloseTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseTime.TextChanged

    End Sub

    ''' <summary>
    ''' Opens the database for one day, or first creates and fills it, and shows page Page of the
    ''' stylist columns. With MessShow, the form is disabled behind the DataMess progress window
    ''' until loading ends.
    ''' </summary>
    Public Sub 予約ファイル表示(Nen As String, Tuki As String, Hi As String, Page As Integer, MessShow As Boolean)

        YoyakuSpanTime = 0

        If MessShow Then
            Me.Enabled = False
            DataMess.Show()
            ' DoEvents lets DataMess paint before the blocking database work starts.
            My.Application.DoEvents()
            DataMess.BackgroundWorker1.CancelAsync()
            DataMess.Timer.Enabled = True
            DataMess.Mess2.Text = "予約表を準備しています。"
        Else
            DataMess.Hide()
        End If

        Dim ds As New DataSet

        FileName = Nen + "\" + Tuki + "-" + Hi

        ' An existing file with no rows gets its time slots generated and is then loaded again, so
        ' the grid shows them.
        If File.Exists(ReservDir + FileName + ".mdf") = True Then

            '時間表読み込み
            SQLtoDGV(FileName)
            If DGV.RowCount = 0 Then

                Gen_RsvTime(Nen, Tuki, Hi)
                SQLtoDGV(FileName)

            End If

        Else
            予約ファイル作成(Nen, Tuki, Hi)

            ' A newly created file has no slots yet, so they are generated before the first load.
            Gen_RsvTime(Nen, Tuki, Hi)
            SQLtoDGV(FileName)

        End If

        担当呼出()
        ' Page n of Page_Max (5) shows stylists (n - 1) * 6 + 1 to n * 6, two columns each from 2.
        ' The other pages' columns also go to the end, so the page's come right after ID and 時間割:
        ' Mono scrolls a clicked row's cell into view by its place among all columns, hidden too.
        For c = 2 To DGV.ColumnCount - 1
            ' For example, Page 2 shows c = 14 to 25, since (14 - 2) \ 12 + 1 = 2.
            DGV.Columns(c).Visible = (c - 2) \ 12 + 1 = Page
            If Not DGV.Columns(c).Visible Then DGV.Columns(c).DisplayIndex = DGV.ColumnCount - 1
        Next

        DataMess.BackgroundWorker1.CancelAsync()
        ' Header clicks cannot reorder rows, so rows stay in the order they were loaded.
        For Each r As DataGridViewColumn In DGV.Columns
            r.SortMode = DataGridViewColumnSortMode.NotSortable
        Next


        ' Rows are made read-only, so cells cannot be edited in the grid directly.
        For n = 0 To DGV.RowCount - 1
            DGV.Rows(n).ReadOnly = True
        Next n

        ' The form is re-enabled in both modes, whether or not it was disabled above.
        Me.Enabled = True

        DataMess.Hide()
        If MessShow Then
            Me.Show()
            DataMess.Mess2.Text = "表示を開始します。"
        End If

    End Sub

    ''' <summary>
    ''' Creates one label per stylist n, starting at 1, as a header sized and placed over that
    ''' stylist's column pair.
    ''' </summary>
    Private Sub label担当配置()

        Dim wu As Integer = 0, xPos As Integer = 0
        For n = 1 To 担当者.Length - 1

            担当者(n) = New Label
            担当者(n).Name = "Tantou" + n.ToString
            ' Each stylist spans two grid columns, 2n and 2n+1, and its 18-pixel label takes that
            ' pair's total width.
            wu = DGV.Columns(n * 2).Width + DGV.Columns(n * 2 + 1).Width
            担当者(n).Size = New System.Drawing.Size(wu, 18)
            ' xPos sums the widths of columns 0 to 2n - 1, which is the left edge of column 2n.
            ' For n = 1 that is columns 0 and 1. Widths are read once, so later resizing does not
            ' move the labels.
            xPos = 0
            For w = 0 To n * 2 - 1
                xPos += DGV.Columns(w).Width
            Next w
            担当者(n).Location = New Point(DGV.Left + xPos, DGV.Top - 18)
            担当者(n).BorderStyle = BorderStyle.FixedSingle
            担当者(n).TextAlign = ContentAlignment.MiddleCenter
        Next
        ' The labels are added to the form, not to the grid, which is why they sit 18 pixels above
        ' DGV's top edge.
        Me.Controls.AddRange(担当者)

    End Sub

    ''' <summary>
    ''' Reads the closed-day flag Yasumi from row Id=1 of the Teikyuu table into the field Teikyuu.
    ''' </summary>
    Public Sub ChkTeikyuu(filename As String)
        Dim con As New SqlConnection
        Dim cmd As New SqlCommand

        con.ConnectionString = SQL_FN_Dir + "Reserv\" + filename + SQL_FN_Ext
        ' On a SqlException, the message goes to frmCaution, ChkSql is called and the open is
        ' retried without limit. Any other exception ends the loop without an open connection.
        Do
            Try
                con.Open()
            Catch ex As SqlException
                frmCaution.Mess.Text = ex.Message
                Call ChkSql()
                Continue Do

            Catch ex2 As Exception

            End Try
            Exit Do
        Loop

        cmd.Connection = con
        cmd.CommandText = "SELECT Yasumi FROM Teikyuu where Id=1"

        Try
            Teikyuu = cmd.ExecuteScalar
        Catch ex As Exception
            MsgBox(ex.Message)
            ChkErrMess(ex.Message)

        End Try
        con.Dispose()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Binds T_Yoyaku of the given day's database to DGV as table Reserv, then decides whether the
    ''' day is closed and grays every row if it is.
    ''' </summary>
    Private Sub SQLtoDGV(filename As String)
        Dim con As New SqlConnection
        Dim cmd As New SqlCommand

        DataMess.BackgroundWorker1.CancelAsync()

        Try
        Catch ex As Exception

        End Try
        DataMess.Timer.Enabled = True
        DataMess.Mess1.Text = "データベースの表示を開始します。"
        My.Application.DoEvents()
        Dim SQL_F_Name As String
        Dim SQL_S_Mei As String
        Dim SqlC As SqlConnection
        Dim SqlCmd As SqlCommand
        Dim SqlD As SqlDataAdapter
        Dim Ds As DataSet

        ' Each failure is reported, ChkSql is called and the connection, adapter and DataSet are
        ' rebuilt for another attempt. There is no limit, so the loop ends only after a load
        ' succeeds.
        Do
            SQL_F_Name = SQL_FN_Dir + "Reserv\" + filename + SQL_FN_Ext
            Debug.Print("ファイル名 " + filename)
            SQL_S_Mei = "SELECT * FROM T_Yoyaku"
            SqlC = New SqlConnection(SQL_F_Name)
            SqlCmd = New SqlCommand(SQL_S_Mei, SqlC)
            SqlD = New SqlDataAdapter(SqlCmd)
            Ds = New DataSet

            Try
                SqlC.Open()
                SqlD.Fill(Ds, "Reserv")
                DGV.DataSource = Ds
                DGV.DataMember = "Reserv"

                DGV.ClearSelection()
                My.Application.DoEvents()
            Catch ex As Exception
                Message_Show(ex.Message)
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                End If
                ChkErrMess(ex.Message)
                Call ChkSql()
                My.Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop


        con.Close()
        con.Dispose()
        SqlC.Close()
        SqlC.Dispose()

        ' This must follow the binding, because the closed-day graying below iterates DGV's rows.
        ChkTeikyuu(filename)

        ' A day counts as closed if its database says so (Teikyuu = 1) or its weekday's Yasumi box
        ' is checked. The weekday case also sets Teikyuu to 1 so the graying below applies.
        If Teikyuu = 1 Then
            定休.Text = "定休日"
            定休.BackgroundImage = My.Resources.ggray_revev
        Else

            If chkCloseDay() Then
                定休.Text = "定休日"
                定休.BackgroundImage = My.Resources.ggray_revev
                Teikyuu = 1
            Else
                定休.Text = "稼動日"
                定休.BackgroundImage = My.Resources.ggray_revev
                ' DGV is enabled only on a working day. On a closed day its enabled state is left
                ' unchanged.
                DGV.Enabled = True

            End If

        End If

        Select Case Teikyuu
            Case 0

            Case 1
                For n = 0 To DGV.RowCount - 1
                    DGV.Rows(n).DefaultCellStyle.BackColor = Color.LightGray
                Next n

        End Select

        ' Clears the progress text and stops the DataMess timer started at the top.
        DataMess.Mess1.Text = ""
        DataMess.Timer.Enabled = False
        DataMess.BackgroundWorker1.CancelAsync()
        My.Application.DoEvents()

    End Sub

End Class
