' Drives the inpカラー form's candidate grid and its entry fields. Clicking a grid row does one of
' three things: it deletes that candidate from its table, loads it into the 候補/項目/会計金額 edit
' fields, or copies it into the field named by TxtBox.Text and moves focus on. The bracketed
' captions of DGV削除 and DGV編集 choose the mode, and their click handlers toggle them. obj.Text
' holds the field whose candidates are listed; focus and click handlers set it, and table names
' come from it by dropping a trailing digit. Enter and row clicks walk focus through two groups:
' C技術1 with chemicals 1–4 and タイム1, then C技術2 with chemicals 5–8 and タイム2.
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class inpカラー
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reacts to a row click in one of three modes, checked in this order: delete mode ("[削除]"),
    ''' edit mode ("[編集]"), then plain selection. The row's first three cells are read into St技術
    ''' (candidate), St項目 (item) and St会計 (amount). Header clicks (RowIndex -1) skip all three modes
    ''' but still fall through to the cleanup at DGV_End.
    ''' </summary>
    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick

        Dim St技術, St項目, St会計 As String
        Dim objs() As Control
        Dim conSQL As New SqlClient.SqlConnection
        Dim cmdSQL As New SqlClient.SqlCommand
        If e.RowIndex < 0 Then
        Else
            ' Disabling the grid blocks further clicks while this one is handled; DGV_End turns it
            ' back on.
            DGV.Enabled = False
            St技術 = ""
            St項目 = ""
            St会計 = ""
            If DGV.ColumnCount > 0 Then
                St技術 = DGV.Item(0, e.RowIndex).Value.ToString()
            End If
            ' Column 0 is read without a guard. Columns 1 and 2 sit in Try blocks, so an empty
            ' cell whose Value is Nothing leaves the string as "" and does not abort the handler.
            If DGV.ColumnCount > 1 Then
                Try
                    St項目 = DGV.Item(1, e.RowIndex).Value.ToString()
                Catch ex As Exception

                End Try

            End If
            If DGV.ColumnCount > 2 Then
                Try
                    St会計 = DGV.Item(2, e.RowIndex).Value.ToString()
                Catch ex As Exception

                End Try

            End If
            Cursor = Cursors.WaitCursor

            ' 開始
            If Len(obj.Text) Then
                objs = Controls.Find(obj.Text, True)
            End If
            ' The delete caption is tested first, so if both captions are bracketed the row is
            ' deleted rather than edited.
            If DGV削除.Text = "[削除]" Then
                Dim ms As DialogResult
                Dim Ms1 As String
                Ms1 = "[" & DGV.Item(0, e.RowIndex).Value.ToString & "] を削除しますか？"
                ' Button2 (Cancel) is the default, so pressing Enter at the prompt does not
                ' delete.
                ms = MessageBox.Show(Ms1,
                    "削除",
                    MessageBoxButtons.OKCancel,
                    MessageBoxIcon.Exclamation,
                    MessageBoxDefaultButton.Button2)

                If ms = DialogResult.OK Then
                    Dim Ds As DataSet = New DataSet
                    ' Candidate tables live in one database whose connection string is built from
                    ' SQL_FN_Dir and SQL_FN_Ext around the name "Candidates".
                    conSQL.ConnectionString = SQL_FN_Dir & "Candidates" & SQL_FN_Ext
Open_0:
                    ' Retry loop: each failed Open shows the message, calls ChkSql, pumps pending
                    ' window messages and jumps back to Open_0. The only way out is a successful
                    ' Open.
                    Try
                        conSQL.Open()
                    Catch Exp As Exception
                        If InStr(Exp.Message, "オペレーティング システム エラー 5: ") Then '破損
                        End If
                        Message_Show(Exp.Message)
                        Call ChkSql()
                        My.Application.DoEvents()
                        GoTo Open_0
                    End Try

                    cmdSQL.Connection = conSQL

                    Dim tt As String
                    tt = obj.Text
                    Try
                        ' Derives the table name from obj.Text by removing one trailing non-zero
                        ' digit. For example "C技術1" becomes "C技術" and "スタイル" is kept. A trailing
                        ' "0" or non-digit stays, because Val gives 0 for it. The Try covers an
                        ' empty obj.Text, where Substring(-1) throws and tt stays "".
                        If Val(tt.Substring(Len(tt) - 1)) = 0 Then
                        Else
                            tt = tt.Substring(0, Len(tt) - 1)
                        End If

                    Catch ex As Exception

                    End Try
                    ' Style and technique tables are keyed on 候補, 項目 and 金額 together, so only the
                    ' row matching all three clicked cells is removed. Every other table matches
                    ' on 候補 alone.
                    If InStr(obj.Text, "スタイル") Or InStr(obj.Text, "技術") Then
                        ' The table name must be concatenated because SQL parameters cannot name a
                        ' table. The row values go in as parameters.
                        cmdSQL.CommandText = "DELETE FROM " & tt & " WHERE "
                        cmdSQL.CommandText = cmdSQL.CommandText + "候補 = @kouho and "
                        cmdSQL.Parameters.AddWithValue("@kouho", DGV.Item(0, e.RowIndex).Value.ToString)
                        cmdSQL.CommandText = cmdSQL.CommandText + "項目 = @koumoku and "
                        cmdSQL.Parameters.AddWithValue("@koumoku", DGV.Item(1, e.RowIndex).Value.ToString)
                        cmdSQL.CommandText = cmdSQL.CommandText + "金額 = @kingaku"
                        cmdSQL.Parameters.AddWithValue("@kingaku", DGV.Item(2, e.RowIndex).Value.ToString)
                    Else
                        cmdSQL.CommandText = "DELETE FROM " & tt & " WHERE "
                        cmdSQL.CommandText = cmdSQL.CommandText + "候補 = @kouho"
                        cmdSQL.Parameters.AddWithValue("@kouho", DGV.Item(0, e.RowIndex).Value.ToString)
                    End If
                    Try
                        ' Failures are shown to the user and written to the debug output, and the
                        ' list is reloaded either way.
                        cmdSQL.ExecuteScalar()
                    Catch ex As Exception
                        Message_Show(ex.Message)
                        Debug.Print(ex.Message)
                    End Try
                    ' Reloads the list for the same field with an empty filter, whether or not the
                    ' delete succeeded.
                    Call DGV候補表示(Me.Name, obj.Text, "")

                ElseIf ms = DialogResult.Cancel Then

                    ' Cancel leaves through DGV_End. The delete caption is untouched, so delete
                    ' mode continues for the next click.
                    GoTo DGV_End
                End If
            ElseIf DGV編集.Text = "[編集]" Then

                Dim Ds As DataSet = New DataSet
                ' Edit mode opens the same database with the same endless retry loop.
                conSQL.ConnectionString = SQL_FN_Dir & "Candidates" & SQL_FN_Ext
Open_01:
                Try
                    conSQL.Open()
                Catch Exp As Exception
                    If InStr(Exp.Message, "オペレーティング システム エラー 5: ") Then '破損
                    End If
                    Message_Show(Exp.Message)
                    Call ChkSql()
                    My.Application.DoEvents()
                    GoTo Open_01
                End Try

                cmdSQL.Connection = conSQL
                Dim tt As String
                tt = obj.Text
                ' Same trailing-digit rule as the delete branch. Here no Try surrounds it, so
                ' obj.Text must be non-empty when a row is clicked in edit mode.
                If Val(tt.Substring(Len(tt) - 1)) = 0 Then
                Else
                    tt = tt.Substring(0, Len(tt) - 1)
                End If

                候補.Text = DGV.Item(0, e.RowIndex).Value
                退避候補 = DGV.Item(0, e.RowIndex).Value
                ' For the 金額 table only the candidate fields are filled; no item or amount is
                ' looked up.
                If tt = "金額" Then

                Else

                    ' Looks up the item stored for the clicked candidate. The connection stays
                    ' open until DGV_End disposes it.
                    cmdSQL.CommandText = "SELECT 項目 FROM " & tt &
                                         " where 候補= @kouho"
                    cmdSQL.Parameters.AddWithValue("@kouho", DGV.Item(0, e.RowIndex).Value)
                    項目.Text = ""
                    Try
                        ' ExecuteScalar runs twice: once to test for DBNull and once to fetch the
                        ' value. A DBNull result leaves the field cleared.
                        If cmdSQL.ExecuteScalar Is DBNull.Value Then
                        Else
                            項目.Text = cmdSQL.ExecuteScalar
                        End If

                    Catch exp As Exception
                    End Try

                    Try
                        ' The command is reused, so the @kouho parameter added above still applies
                        ' to this query.
                        cmdSQL.CommandText = "SELECT 金額 FROM " & tt &
                                         " where 候補= @kouho"
                        会計金額.Text = ""
                        ' Str reserves a leading sign position, so a stored amount of 500 appears
                        ' as " 500" in 会計金額.
                        If cmdSQL.ExecuteScalar Is DBNull.Value Then
                        Else
                            会計金額.Text = Str(cmdSQL.ExecuteScalar)
                        End If
                    Catch exp As Exception
                    End Try

                End If

            Else

                Try
                    ' TxtBox.Text names the control to write into. Controls.Find throws on a null
                    ' or empty key, and the handler then skips to DGV_End.
                    objs = Controls.Find(TxtBox.Text, True)
                Catch ex As Exception
                    GoTo DGV_End

                End Try

                ' Fields whose name contains 量 get no value copied from the grid.
                If InStr(obj.Text, "量") Then

                Else
                    If objs.Length > 0 Then
                        ' Item fields receive the row index and the value joined by a colon. For
                        ' example, clicking row 2 with candidate "X" writes "2:X".
                        If InStr(obj.Text, "項目") Then
                            CType(objs(0), TextBox).Text = e.RowIndex.ToString + ":" + St技術

                        Else
                            CType(objs(0), TextBox).Text = St技術
                        End If
                    End If
                End If
                Call TextBoxBCWhite(Me)

                Dim me技術, me金額 As Object
                me技術 = ""
                me金額 = ""

                ' For chemical fields C薬液1–C薬液8, the first click only moves focus to the matching
                ' amount box 薬液量n and exits. The steps below run only when that amount box already
                ' has focus.
                If obj.Text = "C薬液1" Then
                    If 薬液量1.Focused Then
                    Else
                        薬液量1.Focus()
                        GoTo DGV_End
                    End If
                End If
                If obj.Text = "C薬液2" Then
                    If 薬液量2.Focused Then
                    Else
                        薬液量2.Focus()
                        GoTo DGV_End
                    End If

                End If
                If obj.Text = "C薬液3" Then
                    If 薬液量3.Focused Then
                    Else
                        薬液量3.Focus()
                        GoTo DGV_End
                    End If

                End If
                If obj.Text = "C薬液4" Then
                    If 薬液量4.Focused Then
                    Else
                        薬液量4.Focus()
                        GoTo DGV_End
                    End If

                End If
                If obj.Text = "C薬液5" Then
                    If 薬液量5.Focused Then
                    Else
                        薬液量5.Focus()
                        GoTo DGV_End
                    End If

                End If
                If obj.Text = "C薬液6" Then
                    If 薬液量6.Focused Then
                    Else
                        薬液量6.Focus()
                        GoTo DGV_End
                    End If

                End If
                If obj.Text = "C薬液7" Then
                    If 薬液量7.Focused Then
                    Else
                        薬液量7.Focus()
                        GoTo DGV_End
                    End If

                End If
                If obj.Text = "C薬液8" Then
                    If 薬液量8.Focused Then
                    Else
                        薬液量8.Focus()
                        GoTo DGV_End
                    End If

                End If

                ' Maps the selected field to the register-item and amount boxes that receive
                ' columns 1 and 2: スタイル fills レジ項目/金額, and technique 1 or 2 fills the numbered
                ' pair. InStr matches, so "C技術1" counts as 技術1.
                If obj.Text = "スタイル" Then
                    me技術 = "レジ項目"
                    me金額 = "金額"
                End If

                If InStr(obj.Text, "技術1") Then
                    me技術 = "レジ項目1"
                    me金額 = "金額1"
                End If
                If InStr(obj.Text, "技術2") Then
                    me技術 = "レジ項目2"
                    me金額 = "金額2"
                End If

                '金額項目を入れる
                If Len(me金額) Then
                    ' Copies the clicked row's amount into the matching amount box. A failed cast
                    ' is swallowed.
                    objs = Controls.Find(me金額, True)
                    Try
                        If objs.Length > 0 Then
                            CType(objs(0), TextBox).Text = St会計
                        End If
                    Catch Ex As Exception
                    End Try


                End If

                If Len(me技術) Then
                    objs = Controls.Find(me技術, True)
                    If objs.Length > 0 Then
                        CType(objs(0), TextBox).Text = St項目
                    End If

                End If

                ' The amount box is filled a second time after the item box, again with the cast
                ' inside Try.
                If Len(me金額) Then
                    objs = Controls.Find(me金額, True)
                    If objs.Length > 0 Then
                        Try
                            CType(objs(0), TextBox).Text = St会計
                        Catch Exp As Exception
                        End Try

                    Else

                    End If
                End If

                ' The staff field hands focus to スタイル and exits before the entry order below.
                If obj.Text = "担当1" Then
                    スタイル.Focus()
                    GoTo DGV_End
                End If

                ' Fixed entry order after a selection. C薬液4 and C薬液8 reach this point only when
                ' their amount box was already focused (see the chemical checks above).
                If obj.Text = "スタイル" Then
                    C技術1.Focus()
                ElseIf obj.Text = "C技術1" Then
                    C薬液1.Focus()
                ElseIf obj.Text = "C技術2" Then
                    C薬液5.Focus()
                ElseIf obj.Text = "C薬液4" Then
                    タイム1.Focus()
                ElseIf obj.Text = "C薬液8" Then
                    タイム2.Focus()
                ElseIf obj.Text = "タイム1" Then
                    C技術2.Focus()
                ElseIf obj.Text = "タイム2" Then
                    メモ.Focus()
                End If

            End If
        End If
' Every path of the handler ends here: the command and connection are disposed, the toolbar
' buttons are shown again, the grid is re-enabled and the cursor is reset.
DGV_End:
        cmdSQL.Dispose()
        conSQL.Dispose()
        Call TextBoxBCWhite(Me)
        DGV編集.Visible = True
        DGV削除.Visible = True
        DGV.Enabled = True
        Cursor = Cursors.Default
    End Sub

    Private Sub DGV_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellContentClick
    End Sub

    'DGV削除
    Private Sub DGV削除_Click(sender As Object, e As EventArgs) Handles DGV削除.Click
        ' Toggles delete mode through the button caption, which DGV_CellClick reads. Nothing
        ' happens on an empty grid. The mode stays on across row clicks until this button is
        ' clicked again.
        If DGV.Rows.Count < 1 Then Exit Sub
        Select Case DGV削除.Text
            Case "削除"
                DGV削除.Text = "[削除]"
                DGV編集.Visible = False
                ToolStripLabel4.Visible = False
                DGV保存.Visible = False
                ToolStripLabel3.Visible = False
                DGV中止.Visible = False
            Case "[削除]"
                DGV削除.Text = "削除"
                DGV編集.Visible = True
                ToolStripLabel4.Visible = True
                DGV保存.Visible = False
                ToolStripLabel3.Visible = False
                DGV中止.Visible = False
        End Select
    End Sub

    '編集 --------------------------------
    Private Sub DGV保存_Click(sender As Object, e As EventArgs) Handles DGV保存.Click
        ' Hands the field name to frm候補 before 候補修正 saves the edit. The list for the affected
        ' field is then reloaded.
        frm候補.Obj.Text = obj.Text
        Call 候補修正("inpカラー")
        DGV編集.Text = "編集"
        If obj.Text = "C技術1" Then
            Call DGV候補表示(Me.Name, "C技術1", C技術1.Text)
        End If
        If obj.Text = "C技術2" Then
            Call DGV候補表示(Me.Name, "C技術2", C技術2.Text)
        End If
        If obj.Text = "スタイル" Then
            Call DGV候補表示(Me.Name, "スタイル", スタイル.Text)
        End If
        ' All eight chemical fields share one list loaded under "C薬液" with no filter.
        If InStr(obj.Text, "薬液") Then
            Call DGV候補表示(Me.Name, "C薬液", "")
        End If
    End Sub

    Private Sub DGV中止_AvailableChanged(sender As Object, e As EventArgs) Handles DGV中止.AvailableChanged

    End Sub

    Private Sub DGV中止_Click(sender As Object, e As EventArgs) Handles DGV中止.Click
        ' Restores the normal layout: the grid goes back to 811 pixels high from 771 in edit mode,
        ' and the save and cancel buttons are hidden.
        DGV.Height = 811
        DGV削除.Visible = True
        ToolStripLabel5.Visible = True
        DGV編集.Visible = True
        ToolStripLabel4.Visible = True
        DGV保存.Visible = False
        ToolStripLabel3.Visible = False
        DGV中止.Visible = False
        DGV編集.Text = "編集"
    End Sub

    Private Sub DGV編集_Click(sender As Object, e As EventArgs) Handles DGV編集.Click

        ' Edit mode needs at least one row; an empty grid ignores the click.
        If DGV.Rows.Count < 1 Then Exit Sub


        '金額項目がない場合
        If DGV.ColumnCount > 1 Then
            ' The item and amount fields with their labels are shown only when the list has more
            ' than one column.
            Label20.Visible = True
            Label22.Visible = True
            項目.Visible = True
            会計金額.Visible = True
        Else
            Label20.Visible = False
            Label22.Visible = False
            項目.Visible = False
            会計金額.Visible = False
        End If


        Select Case DGV編集.Text
            Case "編集"
                ' For 主担当 the set担当者 form opens instead of entering edit mode.
                If obj.Text = "主担当" Then
                    set担当者.Show()
                Else
                    ' Entering edit mode hides delete, shrinks the grid by 40 pixels, and shows
                    ' save and cancel.
                    DGV編集.Text = "[編集]"
                    DGV削除.Visible = False
                    DGV.Height = 771
                    DGV編集.Visible = True
                    ToolStripLabel4.Visible = True
                    DGV保存.Visible = True
                    ToolStripLabel3.Visible = True
                    DGV中止.Visible = True
                End If

            Case "[編集]"
                ' Leaving edit mode closes set担当者 (opened for 主担当) and restores the normal layout.
                set担当者.Close()
                DGV編集.Text = "編集"
                DGV削除.Visible = True
                DGV.Height = 811
                DGV編集.Visible = True
                ToolStripLabel4.Visible = True
                DGV保存.Visible = False
                ToolStripLabel3.Visible = False
                DGV中止.Visible = False
        End Select

    End Sub
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub 技術1_Click(sender As Object, e As EventArgs) Handles C技術1.Click
        obj.Text = "C技術1"
    End Sub

    ''' <summary>
    ''' On focus, the candidate list is reloaded filtered by the current text, the box is
    ''' highlighted, obj.Text is set so grid clicks target this field, and InpかなShow is called.
    ''' </summary>
    Private Sub 技術1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C技術1.GotFocus
        Call DGV候補表示(Me.Name, "C技術1", C技術1.Text)
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C技術1"
        Call InpかなShow(Me)
    End Sub
    Private Sub 技術1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C技術1.KeyPress
        If e.KeyChar = vbCr Then

            ' Enter caps the text at 50 characters before refiltering. A 60-character entry keeps
            ' its first 50.
            If Len(C技術1.Text) > 50 Then
                C技術1.Text = C技術1.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "C技術1", C技術1.Text)
            obj.Text = "C技術1"

        End If
    End Sub

    Private Sub C技術1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C技術1.LostFocus
    End Sub

    Private Sub 技術1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C技術1.TextChanged
    End Sub

    Private Sub 技術2_Click(sender As Object, e As EventArgs) Handles C技術2.Click
        Call DGV候補表示(Me.Name, "C技術2", C技術2.Text)
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C技術2"

    End Sub
    Private Sub 技術2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C技術2.GotFocus
        Call DGV候補表示(Me.Name, "C技術2", C技術2.Text)
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C技術2"
        Call InpかなShow(Me)

    End Sub

    Private Sub 技術2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles C技術2.KeyPress
        If e.KeyChar = vbCr Then
            Call DGV候補表示(Me.Name, "C技術2", C技術2.Text)
            obj.Text = "C技術2"
        End If
    End Sub

    Private Sub C技術2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C技術2.LostFocus
    End Sub

    ''' <summary>
    ''' Every keystroke in C技術2 points frm候補 at this form and field and refilters the grid by the
    ''' current text.
    ''' </summary>
    Private Sub 技術2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C技術2.TextChanged
        frm候補.Frm.Text = Me.Name
        frm候補.Obj.Text = "C技術2"
        Call DGV候補表示(Me.Name, "C技術2", C技術2.Text)
    End Sub

    Private Sub レジ項目_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
    End Sub

    Private Sub レジ項目_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Srchレジ項目重複()
    End Sub
    ''' <summary>
    ''' Warns when any two of the three register-item boxes hold the same non-zero number. The pair
    ''' is tinted only while the modal message is open, because all three are reset to white at the
    ''' end.
    ''' </summary>
    Private Sub Srchレジ項目重複()
        ' Val compares numerically, so "3" and "03" both give 3 and collide. Empty or non-numeric
        ' text gives 0 and is never reported.
        If Val(レジ項目.Text) = Val(レジ項目1.Text) And Val(レジ項目.Text) <> 0 Then
            レジ項目.BackColor = Color.AntiqueWhite
            レジ項目1.BackColor = Color.AntiqueWhite
            MsgBox("レジ項目の重複は　推奨されていません。", MsgBoxStyle.Critical)

        End If
        If Val(レジ項目.Text) = Val(レジ項目2.Text) And Val(レジ項目.Text) <> 0 Then
            レジ項目.BackColor = Color.AntiqueWhite
            レジ項目2.BackColor = Color.AntiqueWhite
            MsgBox("レジ項目の重複は　推奨されていません。", MsgBoxStyle.Critical)
        End If
        If Val(レジ項目1.Text) = Val(レジ項目2.Text) And Val(レジ項目1.Text) <> 0 Then
            レジ項目1.BackColor = Color.AntiqueWhite
            レジ項目2.BackColor = Color.AntiqueWhite
            MsgBox("レジ項目の重複は　推奨されていません。", MsgBoxStyle.Critical)
        End If

        レジ項目.BackColor = Color.White
        レジ項目1.BackColor = Color.White
        レジ項目2.BackColor = Color.White

    End Sub
    ''' <summary>
    ''' After the shared clearing helpers run, the date, staff and register fields, the six picture
    ''' boxes and the six labels are cleared as well.
    ''' </summary>
    Private Sub データクリア_Click(sender As Object, e As EventArgs) Handles データクリア.Click
        Call ClearTextBox(Me)
        Call TextBoxBCWhite(Me)

        日付.Text = ""
        レジ項目.Text = ""
        担当1.Text = ""
        レジ項目1.Text = ""
        レジ項目2.Text = ""
        PB11.Image = Nothing
        PB12.Image = Nothing
        PB13.Image = Nothing
        PB14.Image = Nothing
        PB15.Image = Nothing
        PB16.Image = Nothing

        LB11.Text = ""
        LB12.Text = ""
        LB13.Text = ""
        LB14.Text = ""
        LB15.Text = ""
        LB16.Text = ""

    End Sub

    Private Sub 会計金額_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 会計金額.KeyPress
        If e.KeyChar = vbCr Then
            ' Enter in the amount box saves the edit only when both the candidate and item fields
            ' are non-empty.
            If Len(候補.Text) > 0 And Len(項目.Text) > 0 Then
                候補修正("inpカラー")
            End If
        End If
    End Sub

    Private Sub 会計金額_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 会計金額.TextChanged

    End Sub

    Private Sub MenuStrip2_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip2.ItemClicked

    End Sub

    Private Sub 薬液1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C薬液1.TextChanged

    End Sub

    Private Sub 担当1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        SetOBJtextandTextBoxBcIvory(Me, sender, False)
    End Sub
    Private Sub 担当1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Copies the chosen staff member to inpレジ's main-staff box, then continues entry at スタイル.
        inpレジ.inp主担当者.Text = 担当1.Text
        スタイル.Focus()
    End Sub

    Private Sub 金額_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 金額.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
    End Sub
    Private Sub 金額_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 金額.KeyPress
        ' Enter in an amount box resets highlighting and moves on: 金額 goes to C技術1 and 金額1 goes to
        ' C薬液1.
        If e.KeyChar = vbCr Then
            TextBoxBCWhite(Me)
            C技術1.Focus()
        End If
    End Sub

    Private Sub 金額_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 金額.TextChanged

    End Sub

    Private Sub レジ項目1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
    End Sub
    Private Sub レジ項目1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 金額1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 金額1.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
    End Sub
    Private Sub 金額1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 金額1.KeyPress
        If e.KeyChar = vbCr Then
            TextBoxBCWhite(Me)
            C薬液1.Focus()
        End If
    End Sub
    Private Sub 金額1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 金額1.TextChanged

    End Sub

    ''' <summary>
    ''' Shared by all eight amount boxes. The grid is disabled while a quantity is being typed, so a
    ''' stray click cannot overwrite another field.
    ''' </summary>
    Private Sub 薬液量_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 薬液量1.GotFocus, 薬液量2.GotFocus, 薬液量3.GotFocus, 薬液量4.GotFocus, 薬液量5.GotFocus, 薬液量6.GotFocus, 薬液量7.GotFocus, 薬液量8.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV.Enabled = False
    End Sub

    ''' <summary>
    ''' Enter in a quantity box moves to the next chemical: 1→2→3→4, then タイム1, and 5→6→7→8 in the
    ''' second group.
    ''' </summary>
    Private Sub 薬液量1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量1.KeyPress
        If e.KeyChar = vbCr Then
            TextBoxBCWhite(Me)
            My.Application.DoEvents()
            C薬液2.Focus()
        End If
    End Sub
    Private Sub 薬液量2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量2.KeyPress
        If e.KeyChar = vbCr Then
            TextBoxBCWhite(Me)
            C薬液3.Focus()
        End If
    End Sub

    Private Sub 薬液量3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量3.KeyPress
        If e.KeyChar = vbCr Then
            TextBoxBCWhite(Me)
            C薬液4.Focus()
        End If
    End Sub
    Private Sub 薬液量4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量4.KeyPress
        If e.KeyChar = vbCr Then
            TextBoxBCWhite(Me)
            タイム1.Focus()
        End If
    End Sub
    Private Sub 薬液量5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量5.KeyPress
        If e.KeyChar = vbCr Then
            TextBoxBCWhite(Me)
            C薬液6.Focus()
        End If
    End Sub

    Private Sub 薬液量6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量6.KeyPress
        If e.KeyChar = vbCr Then
            TextBoxBCWhite(Me)
            C薬液7.Focus()
        End If
    End Sub
    Private Sub 薬液量7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量7.KeyPress
        If e.KeyChar = vbCr Then
            TextBoxBCWhite(Me)
            C薬液8.Focus()
        End If
    End Sub


End Class
