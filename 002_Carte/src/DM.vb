' Drives a form that lists customers in the grid DGV, with the customer number in column 0 and a
' tick box in column 1, and sends printed or e-mailed notices to the ticked rows. The two search
' buttons check their four inputs and pass them to DM前回来店 or DM誕生日, and DGV_Add_Chk sizes the grid
' to its columns. The print and mail paths share one pattern: save Data顧客.No.Text, write each
' ticked customer's number there, call カルテ表示 to load that customer into Data顧客, read its fields,
' and finally restore and reload the saved number.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Drawing.Printing

Public Class DM
    Public PD_Width As Integer = 0
    Public PondMilli As Double
    Public m_currentPage As Integer = 0

    <DllImport("winspool.drv", EntryPoint:="GetDefaultPrinter", CharSet:=CharSet.Auto)>
    Private Shared Function GetDefaultPrinter(pszBuffer As StringBuilder, ByRef size As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Saves the settings and hides the mail settings form, the preview and this form instead of
    ''' closing them.
    ''' </summary>
    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        My.Settings.Save()
        Setメール.Hide()
        DM_PureView.Hide()
        Me.Hide()
    End Sub
    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        ' Header clicks arrive with RowIndex -1 and are ignored here; a header click on column 1
        ' is handled by DGV_ColumnHeaderMouseClick.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 1 Then
            'クリック時にメール有りの場合、チェック
            Select Case DGV(e.ColumnIndex, e.RowIndex).Value
                Case True
                    DGV(e.ColumnIndex, e.RowIndex).Value = False
                Case False
                    DGV(e.ColumnIndex, e.RowIndex).Value = True
            End Select
            Exit Sub
        End If

        ' Column 0 or any column after the tick box opens that row's customer.
        If e.ColumnIndex = 0 Or e.ColumnIndex > 1 Then 'クリック時
            ' From here a runtime error does not stop the handler; execution moves on to the next
            ' statement.
            On Error Resume Next
            ' Val turns the current number text into a number, so leading zeros in the text do not
            ' prevent a match with the row's customer number.
            If Val(Data顧客.No.Text) = DGV(0, e.RowIndex).Value Then
                SendMEssageToAttention(vbCrLf & "すでに表示されています" & vbCrLf)
                Exit Sub
            Else
                Data顧客.No.Text = DGV(0, e.RowIndex).Value.ToString
                カルテ表示(False)
            End If
        End If

    End Sub

    Private Sub DMRaiten_Click(sender As Object, e As EventArgs) Handles DMRaiten.Click
        ' Val returns 0 for blank or non-numeric text, so an empty box and a typed zero are both
        ' refused as incomplete.
        If Val(DMSpan1.Text) = 0 Or Val(DMSpan2.Text) = 0 Or Val(DMDay1.Text) = 0 Or Val(DMDay2.Text) = 0 Then
            MsgBox("入力が不完全です")
            Exit Sub
        End If


        ' The button is greyed out while the search runs and enabled again afterwards.
        DMRaiten.Enabled = False
        DM前回来店(CInt(DMSpan1.Text), CInt(DMSpan2.Text), CInt(DMDay1.Text), CInt(DMDay2.Text))
        DMRaiten.Enabled = True
    End Sub
    Private Sub DGV_Add_Chk()

        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader
        DGV.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders


        ' One untyped slot per column, holding that column's measured width.
        Dim WidthMat(DGV.ColumnCount - 1)

        Dim DGVWidth As Integer = 0
        Dim C_Width As Integer = 50

        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        For I As Integer = 0 To DGV.ColumnCount - 1
            ' Each column keeps the width the cells gave it, and the grid takes their sum.
            WidthMat(I) = DGV.Columns(I).Width
            DGVWidth += WidthMat(I)
            DGV.Columns(I).Width = WidthMat(I)
        Next

        DM発行.Visible = True

        DGV.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        ' The grid is 20 pixels wider than its columns together; for example, widths 50, 120 and
        ' 200 give a grid width of 390.
        DGV.Width = DGVWidth + 20
        DGV.Height = Me.Height - DGV.Top - 10


        Me.Refresh()
        DGV.ScrollBars = ScrollBars.Both
    End Sub
    Private Sub DM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Top = 2
        Me.Left = 2
        Me.Width = 1435
        Me.Height = 895

        DGV.Left = 6
        DGV.Width = Me.Width - 6
        DGV.Height = Me.Height - DGV.Top - 6

        ' An empty sender address only warns and opens Setメール in front; loading continues.
        If My.Settings.Mail_MyMail = "" Then
            MsgBox("DMの発信元メールアドレスが設定されていません。")
            Setメール.Show()
            Setメール.BringToFront()
        End If
    End Sub
    Public Sub DGVClearAll()
        ' Each RemoveAt(0) shifts the remaining columns down, so index 0 always holds the next
        ' one; with three columns the loop runs three times and removes them all, since the upper
        ' bound is fixed when the loop starts.
        If DGV.Columns.Count > 0 Then
            For I As Integer = 0 To DGV.Columns.Count - 1
                DGV.Columns.RemoveAt(0)
            Next
        End If
    End Sub
    Private Sub DMBirth_Click(sender As Object, e As EventArgs) Handles DMBirth.Click

        If Val(DM_B_Month1.Text) = 0 Or Val(DM_B_Month2.Text) = 0 Or Val(DM_B_Day1.Text) = 0 Or Val(DM_B_Day2.Text) = 0 Then
            MsgBox("入力が不完全です")
            Exit Sub
        End If
        DMBirth.Enabled = False
        ' Unlike the visit search, the birthday search hides DM発行 before it runs.
        DM発行.Visible = False
        DM誕生日(CInt(DM_B_Month1.Text), CInt(DM_B_Month2.Text), CInt(DM_B_Day1.Text), CInt(DM_B_Day2.Text))
        DMBirth.Enabled = True
    End Sub

    Private Sub P_Dialog_Click(sender As Object, e As EventArgs) Handles P_Dialog.Click
        setDM.Show()
    End Sub
    Private Sub SetDMdata(Syubetu As String)

        Dim saveNO As String = Data顧客.No.Text
        Dim saveLeft As Integer = setDM.Left


        ' The form is disabled while rows are walked, and カルテ is moved just past the right edge of
        ' the primary screen during the loop, then back to 2 at the end.
        Me.Enabled = False
        カルテ.Left = Screen.PrimaryScreen.Bounds.Width + 5
        For I As Integer = 0 To DGV.RowCount - 1
            ' Only ticked rows are processed.
            If DGV(1, I).Value Then
                Data顧客.No.Text = DGV(0, I).Value
                カルテ表示(False)
                setDM.Zip.Text = Data顧客.Zip.Text
                setDM.Adrs.Text = Data顧客.市町村.Text & Data顧客.番地.Text
                setDM.Atena.Text = Data顧客.名前.Text & " 様"
                ' An empty last-visit text leaves RaitenSpan blank; otherwise the day count is
                ' shown, e.g. a visit 10 days before today gives "(10日前)".
                If Len(Data顧客.DateZenkai.Text) <> 0 Then

                    Dim strDate As DateTime = DateTime.Parse(Data顧客.DateZenkai.Text)
                    Dim dd As Long = DateDiff(DateInterval.Day, strDate, Date.Now.Date)

                    setDM.RaitenSpan.Text = "前回のご来店は" & Data顧客.DateZenkai.Text & "(" & dd.ToString & "日前)でした。"
                Else
                    setDM.RaitenSpan.Text = ""
                End If

                ' Any Syubetu other than the two cases shows setDM without printing.
                setDM.Show()
                Select Case Syubetu
                    Case "来店周期"
                        setDM.周期DM発行()
                    Case "誕生日"
                        setDM.誕生日DM発行()
                End Select

            End If
        Next
        ' Reloading the saved number makes Data顧客 show the same customer as before the loop.
        Data顧客.No.Text = saveNO
        カルテ表示(False)
        Me.Enabled = True
        setDM.Hide()
        カルテ.Left = 2
        setDM.Left = saveLeft
    End Sub

    Private Sub 印刷_Click(sender As Object, e As EventArgs) Handles 来店周期DM印刷.Click
        SetDMdata("来店周期")


    End Sub
    Private Sub メール発信(SendMailAdrs As String)
        ' InStr gives the 1-based position of 年, used as a 0-based Substring start, so only the
        ' text after 年 remains; "1990年5月3日" gives 5 and then "5月3日". Without 年, InStr returns 0
        ' and the whole text is kept.
        Dim birth As Integer = InStr(Data顧客.誕生日.Text, "年")
        Dim sBirth As String = Data顧客.誕生日.Text.Substring(birth)
        ' With no last-visit date, the days are left blank instead of parsed.
        Dim days As String = ""
        If Len(Data顧客.DateZenkai.Text) <> 0 Then days = DateDiff(DateInterval.Day, DateTime.Parse(Data顧客.DateZenkai.Text), Date.Now.Date)


        ReadEmailData(M_設定.MailType)

        ' These replacements act on what M_設定 holds after ReadEmailData, so they must follow that
        ' call, which reads the template afresh for each recipient.
        M_設定.M_SubJect = M_設定.M_SubJect.Replace("$Name$", Data顧客.名前.Text)
        M_設定.M_SubJect = M_設定.M_SubJect.Replace("$Birth$", sBirth)
        M_設定.M_SubJect = M_設定.M_SubJect.Replace("$LastVisit$", Data顧客.DateZenkai.Text)
        M_設定.M_SubJect = M_設定.M_SubJect.Replace("$LastVisitDays$", days)

        M_設定.M_Body = M_設定.M_Body.Replace("$Name$", Data顧客.名前.Text)
        M_設定.M_Body = M_設定.M_Body.Replace("$Birth$", sBirth)
        M_設定.M_Body = M_設定.M_Body.Replace("$LastVisit$", Data顧客.DateZenkai.Text)
        M_設定.M_Body = M_設定.M_Body.Replace("$LastVisitDays$", days)

        ' Show does not wait. With several ticked rows, each customer overwrites the preview, and
        ' nothing is sent from this branch. Each mail type has its own プレビュー box.
        If If(M_設定.MailType = "誕生日", PureViewBirth, PureView).Checked Then
            DM_PureView.Subject.Text = M_設定.M_SubJect
            DM_PureView.Body.Text = M_設定.M_Body
            DM_PureView.SendMailAdrs.Text = SendMailAdrs
            DM_PureView.Show()

        Else
            SendMAil(SendMailAdrs, M_設定.M_SubJect, M_設定.M_Body)
        End If
    End Sub
    Private Sub SetMail_Click(sender As Object, e As EventArgs) Handles SetMail.Click
        Setメール.Show()
    End Sub

    Private Sub SendMail_Click(sender As Object, e As EventArgs) Handles Send_Mail.Click
        ' MailType chooses the template ReadEmailData loads and which preview box メール発信 checks.
        M_設定.MailType = "来店促進"
        メール送信()
    End Sub

    Private Sub BirthMail_Click(sender As Object, e As EventArgs) Handles BirthMail.Click
        M_設定.MailType = "誕生日"
        メール送信()
    End Sub
    Private Sub メール送信()

        Dim saveNO As String = Data顧客.No.Text
        Dim saveLeft As Integer = setDM.Left


        ' Unlike SetDMdata, this loop leaves the form enabled and カルテ in place.
        For I As Integer = 0 To DGV.RowCount - 1
            If DGV(1, I).Value Then
                Data顧客.No.Text = DGV(0, I).Value
                カルテ表示(False)
                Debug.Print(Data顧客.メール.Items.Count)
                ' Only the customer's first non-empty address gets the mail; Exit For stops after
                ' it.
                For N As Integer = 0 To Data顧客.メール.Items.Count - 1
                    If Len(Data顧客.メール.Items(N)) <> 0 Then
                        メール発信(Data顧客.メール.Items(N))
                        Exit For
                    End If
                Next
            End If
        Next
        Data顧客.No.Text = saveNO
        カルテ表示(False)
        setDM.Hide()
        setDM.Left = saveLeft
    End Sub

    Private Sub ＤＭ_Enter(sender As Object, e As EventArgs) Handles ＤＭ.Enter

    End Sub

    Private Sub DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub

    Private Sub DGV_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGV.ColumnHeaderMouseClick
        ' Clicking the tick column's header sets every row to the state of DM発行, the same as
        ' clicking DM発行 itself.
        If e.ColumnIndex = 1 Then
            DGV_Checked_All()
        End If


    End Sub
    Private Sub DGV_Checked_All()


        For I As Integer = 0 To DGV.RowCount - 1
            DGV(1, I).Value = DM発行.Checked
        Next
    End Sub

    Private Sub DM発行_Click(sender As Object, e As EventArgs) Handles DM発行.Click
        DGV_Checked_All()
    End Sub

    Private Sub 日計_Click(sender As Object, e As EventArgs) Handles 日計.Click

    End Sub

    Private Sub 月計_Click(sender As Object, e As EventArgs) Handles 月計.Click

    End Sub

    Private Sub 誕生日DM印刷_Click(sender As Object, e As EventArgs) Handles 誕生日DM印刷.Click
        SetDMdata("誕生日")

    End Sub
End Class
