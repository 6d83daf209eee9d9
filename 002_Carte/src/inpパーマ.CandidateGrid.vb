' Drives the candidate grid DGV on the perm input form, through one click handler and many field
' event handlers. The hidden text box obj holds the name of the field being filled. The field
' handlers set obj and call DGV候補表示 to reload the grid, filtered by what was typed. Clicking a row
' then does one of three things, chosen by the captions of DGV削除 and DGV編集: it deletes that
' candidate from a SQL table, loads it into the edit fields, or copies it into the field named by
' obj and moves focus to the next field. obj_TextChanged copies obj to frm候補 and inpかな and shows
' or hides the delete and edit buttons for each field.
Imports System.Data.SqlClient

Partial Public Class inpパーマ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The delete check comes first, so a "[削除]" caption wins even when DGV編集 also reads "[編集]".
    ''' Every path that gets past the header check ends at pass, which re-enables the grid and
    ''' restores the cursor.
    ''' </summary>
    Private Sub DGV_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        ' A header click gives RowIndex -1. The handler leaves here, before DGV is disabled, so a
        ' header click never leaves the grid locked.
        If e.RowIndex < 0 Then Exit Sub

        ' The grid stays disabled until pass, so a second click cannot start while this one is
        ' still querying or moving focus.
        DGV.Enabled = False
        Dim S項目 As String = ""
        Dim S金額 As String = ""
        Dim G項目 As String = ""

        Dim ds As New DataSet
        Dim cn As New SqlConnection
        Dim cm As New SqlCommand

        ' Each column is read only if it exists. In a grid with two columns, G項目 stays "", so the
        ' copy further down writes an empty string.
        If DGV.ColumnCount > 0 Then S項目 = DGV.Item(0, e.RowIndex).Value.ToString
        If DGV.ColumnCount > 1 Then S金額 = DGV.Item(1, e.RowIndex).Value.ToString
        If DGV.ColumnCount > 2 Then G項目 = DGV.Item(2, e.RowIndex).Value.ToString


        If e.RowIndex < 0 Or e.RowIndex > DGV.RowCount Then
            GoTo pass
        End If
        Dim c() As Control
        Cursor = Cursors.WaitCursor

        ' Len returns a number, and any nonzero value counts as True, so the search runs only when
        ' obj names a field. The fallback branch below repeats the search, so this result is not
        ' relied on there.
        If Len(obj.Text) Then
            c = Me.Controls.Find(obj.Text, True)
        End If
        ' The kana window is closed before any of the three modes runs.
        inpかな.Hide()
        '削除ボタンを押した時の処理
        If DGV削除.Text = "[削除]" Then
            ' Button2 (Cancel) is the default button, so pressing Enter in this dialog does not
            ' delete.
            Dim msg As String = "[" & DGV.Item(0, e.RowIndex).Value.ToString & "] を削除しますか？"
            Dim result As DialogResult = MessageBox.Show(msg, "削除", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

            If result = DialogResult.OK Then
                '「OK」が選択された時
                cn.ConnectionString = SQL_FN_Dir & "Candidates" & SQL_FN_Ext
' A failed Open shows the error, calls ChkSql, pumps messages and jumps back here. The loop
' repeats until the connection opens and has no retry limit.
TRYupdate1:
                Try
                    cn.Open()
                Catch ex As Exception
                    If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                    End If
                    Message_Show(ex.Message)
                    ChkSql()
                    My.Application.DoEvents()
                    GoTo TRYupdate1
                End Try

                cm.Connection = cn
                ' The table name is obj.Text with one trailing digit removed. "薬液3" gives Val("3")
                ' = 3, so the table is 薬液. "スタイル" ends in a non-digit, Val gives 0, and the name
                ' is kept. A trailing "0" is also kept, because Val("0") = 0.
                Dim S候補 As String
                S候補 = obj.Text
                If Val(S候補.Substring(Len(S候補) - 1)) <> 0 Then
                    S候補 = S候補.Substring(0, Len(S候補) - 1)
                End If
                'SQL文の設定
                If InStr(obj.Text, "スタイル") Or InStr(obj.Text, "技術") Then
                    ' For スタイル and 技術 rows, the delete matches three columns: grid column 0 to 候補,
                    ' column 1 to 項目 and column 2 to 金額. Other rows that share a 候補 value but
                    ' differ in item or amount are kept.
                    cm.CommandText = "DELETE FROM " & S候補 & " WHERE "
                    cm.CommandText = cm.CommandText & "候補 = @kouho and "
                    cm.CommandText = cm.CommandText & "項目 = @koumoku and "
                    cm.CommandText = cm.CommandText & "金額 = @kingaku"
                    cm.Parameters.AddWithValue("@kouho", DGV.Item(0, e.RowIndex).Value.ToString)
                    cm.Parameters.AddWithValue("@koumoku", DGV.Item(1, e.RowIndex).Value.ToString)
                    cm.Parameters.AddWithValue("@kingaku", DGV.Item(2, e.RowIndex).Value.ToString)
                Else
                    ' Other tables match on 候補 alone, so every row with that candidate text is
                    ' deleted.
                    cm.CommandText = "DELETE FROM " & S候補 & " WHERE "
                    cm.CommandText = cm.CommandText & "候補 = @kouho"
                    cm.Parameters.AddWithValue("@kouho", DGV.Item(0, e.RowIndex).Value.ToString)
                End If

                'SQL文の実行
                Try
                    ' Any error here is shown to the user. The list is reloaded below whether or not
                    ' a row was removed.
                    cm.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try
            ElseIf result = DialogResult.Cancel Then
                '「キャンセル」が選択された時
                GoTo pass
            End If
            ' Only the OK path gets here. Cancel jumps to pass, and the grid is not reloaded. The
            ' reload uses an empty filter, so the full list for the current field comes back.
            DGV候補表示(Me.Name, obj.Text, "")
            '------------------------------------------------------------------
            '編集ボタンを押した時の処理
        ElseIf DGV編集.Text = "[編集]" Then

            ' Same open-and-retry loop as in the delete branch. The edit branch reads values only
            ' and does not delete.
            cn.ConnectionString = SQL_FN_Dir & "Candidates" & SQL_FN_Ext
TRYupdate2:
            Try
                cn.Open()
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                End If
                Message_Show(ex.Message)
                ChkSql()
                My.Application.DoEvents()
                GoTo TRYupdate2
            End Try

            cm.Connection = cn
            Dim S候補 As String
            S候補 = obj.Text
            If Val(S候補.Substring(Len(S候補) - 1)) <> 0 Then
                S候補 = S候補.Substring(0, Len(S候補) - 1)
            End If
            候補.Text = DGV.Item(0, e.RowIndex).Value
            退避候補 = DGV.Item(0, e.RowIndex).Value

            ' The @kouho parameter is added once. The 金額 query at 121 changes only CommandText, so
            ' it reuses the same value. Each field runs ExecuteScalar twice: once to test for
            ' DBNull, once to read. Only the first matching row's value is used.
            cm.CommandText = "SELECT 項目 FROM " & S候補 & " where 候補= @kouho"
            cm.Parameters.AddWithValue("@kouho", CStr(DGV.Item(0, e.RowIndex).Value))
            If cm.ExecuteScalar Is DBNull.Value Then
                項目.Text = ""
            Else
                項目.Text = cm.ExecuteScalar
            End If
            ' Str gives a leading space for values that are not negative. An amount of 1500 shows
            ' as " 1500" in 会計金額.
            cm.CommandText = "SELECT 金額 FROM " & S候補 & " where 候補= @kouho"
            If cm.ExecuteScalar Is DBNull.Value Then
                会計金額.Text = ""
            Else
                会計金額.Text = Str(cm.ExecuteScalar)
            End If

            '------------------------------------------------------------------------
        Else
            ' Select mode: the clicked row's values go into the field named by obj, and focus
            ' moves to the next field in the entry order.
            Debug.Print("DGV ROWCOUNT " & DGV.RowCount.ToString)
            c = Me.Controls.Find(obj.Text, True)
            ' Fields whose name contains 量 (the quantity boxes) get no text from the grid.
            If InStr(obj.Text, "量") <> 0 Then
            Else
                If c.Length > 0 Then
                    ' For fields named with 項目, the row index is put in front of the text. Row 3
                    ' holding "カット" is written as "3:カット".
                    If InStr(obj.Text, "項目") Then
                        CType(c(0), TextBox).Text = e.RowIndex.ToString & ":" & S項目
                    Else
                        CType(c(0), TextBox).Text = S項目
                    End If
                End If
            End If

            ' For 技術, grid column 1 goes to the G項目 box and column 2 to G金額. スタイル does the same
            ' with S項目 and S金額. The local names S金額 and G項目 stand for column positions 1 and 2,
            ' not for the boxes they fill.
            Dim s技術 = ""
            Dim s金額名 = ""
            If obj.Text = "技術" Then
                s技術 = "G項目"
                s金額名 = "G金額"
            ElseIf obj.Text = "スタイル" Then
                s技術 = "S項目"
                s金額名 = "S金額"
            End If
            If Len(s技術) Then
                c = Me.Controls.Find(s技術, True)
                If c.Length > 0 Then
                    CType(c(0), TextBox).Text = S金額
                End If
            End If
            If Len(s金額名) Then
                c = Me.Controls.Find(s金額名, True)
                If c.Length > 0 Then
                    CType(c(0), TextBox).Text = G項目
                End If
            End If
            ' 主担当 goes straight to スタイル and skips the reload through pass. The スタイル field's own
            ' TextChanged reloads the grid once typing starts.
            If obj.Text = "主担当" Then
                スタイル.Focus()
                GoTo pass
            ElseIf obj.Text = "スタイル" Then
                スタイル.Text = S項目
                ' Setting スタイル.Text fires スタイル_TextChanged, which sets obj and reloads the grid
                ' for スタイル. This 技術 reload runs after that, so the grid ends up showing 技術
                ' candidates.
                DGV候補表示(Me.Name, "技術", "")
                If 技術.Focused = False Then
                    技術.Focus()
                End If
            ElseIf obj.Text = "技術" Then
                技術.Text = S項目
                ' Setting 技術.Text fires 技術_TextChanged, which sets obj to 技術. This call then
                ' replaces that list with 薬液 candidates for the next field.
                DGV候補表示(Me.Name, "薬液", "")
                If 薬液1.Focused = False Then 薬液1.Focus()
            ElseIf obj.Text = "パート1" Then
                ' obj moves from パートn to 施術n before focus moves, and obj_TextChanged forwards the
                ' new name to frm候補 and inpかな.
                obj.Text = "施術1"
                If 施術1.Focused = False Then 施術1.Focus()
            ElseIf obj.Text = "パート2" Then
                obj.Text = "施術2"
                If 施術2.Focused = False Then 施術2.Focus()
            ElseIf obj.Text = "パート3" Then
                obj.Text = "施術3"
                If 施術3.Focused = False Then 施術3.Focus()
            ElseIf obj.Text = "パート4" Then
                obj.Text = "施術4"
                If 施術4.Focused = False Then 施術4.Focus()
            ElseIf obj.Text = "パート5" Then
                obj.Text = "施術5"
                If 施術5.Focused = False Then 施術5.Focus()
            ElseIf obj.Text = "パート6" Then
                obj.Text = "施術6"
                If 施術6.Focused = False Then 施術6.Focus()
            ElseIf obj.Text = "薬液1" Then
                ' A chosen chemical moves focus to its quantity box. Pressing Enter there moves on
                ' to the next 薬液 box (see the KeyPress handlers below).
                If 薬液量1.Focused = False Then 薬液量1.Focus()
            ElseIf obj.Text = "薬液2" Then
                If 薬液量2.Focused = False Then 薬液量2.Focus()
            ElseIf obj.Text = "薬液3" Then
                If 薬液量3.Focused = False Then 薬液量3.Focus()
            ElseIf obj.Text = "薬液4" Then
                If 薬液量4.Focused = False Then 薬液量4.Focus()
            ElseIf obj.Text = "薬液5" Then
                If 薬液量5.Focused = False Then 薬液量5.Focus()
            ElseIf obj.Text = "薬液6" Then
                If 薬液量6.Focused = False Then 薬液量6.Focus()
            ElseIf obj.Text = "薬液7" Then
                If 薬液量7.Focused = False Then 薬液量7.Focus()
            ElseIf obj.Text = "薬液8" Then
                If 薬液量8.Focused = False Then 薬液量8.Focus()
            Else
                ' Pending messages, including the TextChanged work fired by the copy above, are
                ' processed before focus moves on.
                My.Application.DoEvents()
                ' 施術1 and 施術2 set obj to the next パート name. 施術3 to 施術5 reload the パート list
                ' instead, and 施術6 moves on to タイム.
                If obj.Text = "施術1" Then
                    obj.Text = "パート2"
                    If パート2.Focused = False Then パート2.Focus()
                ElseIf obj.Text = "施術2" Then
                    obj.Text = "パート3"
                    If パート3.Focused = False Then パート3.Focus()
                ElseIf obj.Text = "施術3" Then
                    DGV候補表示(Me.Name, "パート", "")
                    If パート4.Focused = False Then パート4.Focus()
                ElseIf obj.Text = "施術4" Then
                    DGV候補表示(Me.Name, "パート", "")
                    If パート5.Focused = False Then パート5.Focus()
                ElseIf obj.Text = "施術5" Then
                    DGV候補表示(Me.Name, "パート", "")
                    If パート6.Focused = False Then パート6.Focus()
                ElseIf obj.Text = "施術6" Then
                    DGV候補表示(Me.Name, "タイム", "")
                    If タイム.Focused = False Then タイム.Focus()
                ElseIf obj.Text = "タイム" Then
                    If メモ.Focused = False Then
                        メモ.Focus()
                    End If
                ElseIf obj.Text = "技術" Then
                    DGV候補表示(Me.Name, "薬液", "")
                    If 薬液1.Focused = False Then
                        薬液1.Focus()
                    End If
                ElseIf obj.Text = "スタイル" Then
                    DGV候補表示(Me.Name, "技術", "")
                    If 技術.Focused = False Then 技術.Focus()
                Else
                End If
            End If
        End If
' Shared exit. cn is disposed here whether or not it was opened.
pass:
        cn.Dispose()
        TextBoxBCWhite(Me)
        TextBoxBCWhite(Me)
        ' Both buttons are shown again after every click. The next change to obj can hide them
        ' again in obj_TextChanged.
        DGV編集.Visible = True
        DGV削除.Visible = True
        DGV.Enabled = True
        Cursor = Cursors.Default
    End Sub

    Private Sub MenuStrip2_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip2.ItemClicked

    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 会計金額_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 会計金額.KeyPress
        ' Enter in the amount box saves the edited candidate through 候補修正, but only when 候補 and 項目
        ' both hold text. Otherwise the key does nothing.
        If e.KeyChar = Chr(13) Then
            If Len(候補.Text) <> 0 AndAlso Len(項目.Text) <> 0 Then
                候補修正("inpパーマ")
            End If
        End If
    End Sub

    Private Sub スタイル_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles スタイル.LostFocus
    End Sub

    Private Sub スタイル_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles スタイル.MouseClick
    End Sub
    Private Sub スタイル_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles スタイル.MouseEnter
    End Sub
    Private Sub スタイル_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles スタイル.TextChanged
        ' obj is set before the reload, so obj_TextChanged has already set the buttons for スタイル
        ' when the grid refills with the typed filter.
        obj.Text = "スタイル"
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "スタイル", スタイル.Text)
    End Sub
    Private Sub S項目_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        obj.Text = "S項目"
        inpかな.Obj.Text = obj.Text
    End Sub
    Private Sub S項目_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub
    Private Sub S項目_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub S金額_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles S金額.GotFocus
        obj.Text = "S金額"
        ' The kana window opens only when the KanaKey caption on the カルテ form is not Silver.
        If カルテ.KanaKey.ForeColor = Color.Silver Then
            inpかな.Hide()
        Else
            InpかなShow(Me)
        End If
    End Sub
    Private Sub S金額_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles S金額.KeyPress
        ' Enter in the スタイル amount jumps to 技術 and skips the rest of the スタイル group.
        If e.KeyChar = Chr(13) Then
            Me.技術.Focus()
        End If
    End Sub
    Private Sub G項目_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        obj.Text = "G項目"
    End Sub
    Private Sub G項目_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub G金額_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles G金額.KeyPress
        If e.KeyChar = Chr(13) Then
            薬液1.Focus()
        End If
    End Sub
    Private Sub G金額_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles G金額.GotFocus
        ' The lowercase "g" does not change the button logic, because obj_TextChanged looks only
        ' for "金額", which this string contains.
        obj.Text = "g金額"
        If カルテ.KanaKey.ForeColor = Color.Silver Then
            inpかな.Hide()
        Else
            InpかなShow(Me)
        End If
    End Sub
    Private Sub 薬液量1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量1.KeyPress
        ' Enter moves 薬液量n to 薬液n+1, and 薬液量8 hands on to パート1. The six handlers below continue
        ' the same chain.
        If e.KeyChar = Chr(13) Then
            薬液2.Focus()
        End If
    End Sub

    Private Sub 薬液量2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量2.KeyPress
        If e.KeyChar = Chr(13) Then
            薬液3.Focus()
        End If
    End Sub

    Private Sub 薬液量3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量3.KeyPress
        If e.KeyChar = Chr(13) Then
            薬液4.Focus()
        End If
    End Sub

    Private Sub 薬液量4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量4.KeyPress
        If e.KeyChar = Chr(13) Then
            薬液5.Focus()
        End If
    End Sub

    Private Sub 薬液量5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量5.KeyPress
        If e.KeyChar = Chr(13) Then
            薬液6.Focus()
        End If
    End Sub

    Private Sub 薬液量6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量6.KeyPress
        If e.KeyChar = Chr(13) Then
            薬液7.Focus()
        End If
    End Sub

    Private Sub 薬液量7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量7.KeyPress
        If e.KeyChar = Chr(13) Then
            薬液8.Focus()
        End If
    End Sub

    Private Sub 薬液量8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 薬液量8.KeyPress
        If e.KeyChar = Chr(13) Then
            パート1.Focus()
        End If
    End Sub


    ''' <summary>
    ''' This handler runs on TextChanged despite its name. Each パート box reloads the grid from the
    ''' shared "パート" list, filtered by its own text.
    ''' </summary>
    Private Sub パート1_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles パート1.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート1.Text)
    End Sub
    Private Sub パート2_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles パート2.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート2.Text)
    End Sub
    Private Sub パート3_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles パート3.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート3.Text)
    End Sub
    Private Sub パート4_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles パート4.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート4.Text)
    End Sub

    Private Sub パート5_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles パート5.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート5.Text)
    End Sub

    Private Sub パート6_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles パート6.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート6.Text)
    End Sub

    ''' <summary>
    ''' A second handler on パート1.TextChanged. It has no body.
    ''' </summary>
    Private Sub パート1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles パート1.TextChanged

    End Sub
    Private Sub タイム_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles タイム.LostFocus
    End Sub
    Private Sub タイム_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles タイム.TextChanged
        ' タイム reloads the grid from its own list, filtered by the typed text.
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "タイム", タイム.Text)
    End Sub
    Private Sub 技術_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 技術.LostFocus
    End Sub
    Private Sub 技術_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 技術.TextChanged
        ' The grid is reloaded before obj changes here, the opposite of スタイル. obj_TextChanged then
        ' shows the buttons for 技術.
        DGV候補表示(Me.Name, "技術", 技術.Text)
        obj.Text = "技術"
        inpかな.Obj.Text = obj.Text
    End Sub

    Private Sub 施術1_SystemColorsChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 施術1.SystemColorsChanged

    End Sub

    Private Sub 施術1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 施術1.TextChanged
        ' Unlike パート, each 施術 box passes its own numbered name as the list category.
        DGV候補表示(Me.Name, "施術1", 施術1.Text)
    End Sub

    Private Sub 施術2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 施術2.TextChanged
        DGV候補表示(Me.Name, "施術2", 施術2.Text)
    End Sub

    Private Sub 施術3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 施術3.TextChanged
        DGV候補表示(Me.Name, "施術3", 施術3.Text)
    End Sub

    Private Sub 施術4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 施術4.TextChanged
        DGV候補表示(Me.Name, "施術4", 施術4.Text)
    End Sub

    Private Sub 施術5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 施術5.TextChanged
        DGV候補表示(Me.Name, "施術5", 施術5.Text)
    End Sub

    Private Sub 施術6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 施術6.TextChanged
        DGV候補表示(Me.Name, "施術6", 施術6.Text)
    End Sub

    ''' <summary>
    ''' Every change to obj is copied to frm候補 and inpかな, so all three forms follow the same field.
    ''' Button visibility depends on the words in the name.
    ''' </summary>
    Private Sub obj_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles obj.TextChanged

        frm候補.Obj.Text = obj.Text
        inpかな.Obj.Text = obj.Text

        ' This test must come first. "薬液量1" also contains "薬液" and would otherwise show the
        ' buttons in the branch below.
        If InStr(obj.Text, "薬液量") <> 0 Then
            DGV削除.Visible = False
            DGV編集.Visible = False
        Else
            ' InStr returns a position, and Or combines these numbers bitwise. Any match makes the
            ' result nonzero: 2 Or 0 Or 0 = 2. A name that matches neither list, such as "パート2",
            ' leaves the buttons as they were.
            If InStr(obj.Text, "金額") Or InStr(obj.Text, "主担当") Or InStr(obj.Text, "レジ項目") Then
                DGV削除.Visible = False
                DGV編集.Visible = False
            End If
            If InStr(obj.Text, "スタイル") Or InStr(obj.Text, "薬液") Or InStr(obj.Text, "タイム") Or InStr(obj.Text, "メモ") Or InStr(obj.Text, "技術") Then
                DGV削除.Visible = True
                DGV編集.Visible = True
            End If
        End If
    End Sub

    Private Sub S金額_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S金額.TextChanged

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub メモ_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles メモ.LostFocus
    End Sub

    Private Sub メモ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles メモ.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "メモ", メモ.Text)
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub DGV_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV.MouseEnter
    End Sub

    Public Sub DGV_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV.MouseLeave

    End Sub
    Private Sub DGV_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellMouseLeave
        ' Errors are ignored here. If the named control is not a TextBox, the cast fails and the
        ' highlight and focus are skipped.
        On Error Resume Next
        DGV.RowsDefaultCellStyle.BackColor = Color.White
        Dim c As Control()
        ' Each time the pointer leaves a cell, the active field is highlighted again and gets
        ' focus back, so typing continues in it.
        c = Me.Controls.Find(obj.Text, True)
        If c.Length > 0 Then
            'カーソルの移動
            Dim txt As TextBox

            txt = c(0)
            txt.BackColor = Color.LightYellow
            txt.Focus()


        End If
    End Sub
    Private Sub ReturnFocus(ByVal Tcontrol As TextBox)

    End Sub

    Private Sub 主担当_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 主担当.GotFocus
        ' obj is set to "主担当" before the staff list loads. That name hides the delete and edit
        ' buttons through obj_TextChanged. The LostFocus handler below shows them again.
        inpかな.Obj.Text = "主担当"
        obj.Text = "主担当"
        TantouToDGV("inpパーマ")
        SetOBJtextandTextBoxBcIvory(Me, sender, False)
    End Sub
    Private Sub 主担当_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 主担当.LostFocus
        DGV編集.Visible = True
        DGV削除.Visible = True
    End Sub
    Private Sub 主担当_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 主担当.TextChanged
    End Sub

    Private Sub Label27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label27.Click

    End Sub

    Private Sub S項目_GotFocus1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S項目.GotFocus
        ' Entering S項目 or G項目 fills the grid with the item list from KoumokuToDGV, not with
        ' DGV候補表示.
        KoumokuToDGV("inpパーマ")
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
    End Sub

    Private Sub S項目_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S項目.TextChanged

    End Sub

    Private Sub G項目_GotFocus1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G項目.GotFocus
        KoumokuToDGV("inpパーマ")
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
    End Sub

    Private Sub G項目_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G項目.TextChanged

    End Sub

    Private Sub 薬液1_TextAlignChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 薬液1.TextAlignChanged
    End Sub
    Private Sub 薬液1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 薬液1.TextChanged
        ' All 薬液 boxes use one shared "薬液" list. Only the filter text comes from the box that
        ' changed.
        SetOBJtextandTextBoxBcIvory(Me, sender, True)

        DGV候補表示(Me.Name, "薬液", 薬液1.Text)


    End Sub

    Private Sub 薬液2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 薬液2.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)

        DGV候補表示(Me.Name, "薬液", 薬液2.Text)
    End Sub

    Private Sub 薬液3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 薬液3.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)

        DGV候補表示(Me.Name, "薬液", 薬液3.Text)
    End Sub

    Private Sub 薬液4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 薬液4.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)

        DGV候補表示(Me.Name, "薬液", 薬液4.Text)
    End Sub

    Private Sub 薬液5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 薬液5.TextChanged
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "薬液", 薬液5.Text)
    End Sub

End Class
