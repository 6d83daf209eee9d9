''' <summary>
''' Shows stored candidate strings in a grid and lets the user pick one, edit it or delete it from a
''' database. Toolbar buttons switch between normal, edit ("[編集]") and delete ("[削除]") modes by
''' adding or removing brackets on their own text and showing or hiding related items. The cell
''' click handler reads those texts to decide what a click does. A confirmed delete opens a
''' connection named from SQL_FN_Dir, "Candidates" and SQL_FN_Ext, then removes matching rows from a
''' table named after Obj.Text. Saving calls 候補修正 and then refreshes the list through 候補表示.
''' </summary>
Public Class frm候補
    Private Sub frm候補_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Height = 360
        ' Fills the height left between the two menu strips so the grid sits under both.
        DGV.Height = Me.Height - MenuStrip1.Height - MenuStrip2.Height
        DGV.Width = Me.Width
    End Sub
    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        ' An empty grid has no column 0 to read, and header clicks arrive with RowIndex -1.
        If DGV.ColumnCount = 0 Then Exit Sub

        If e.RowIndex < 0 Then Exit Sub

        inpかな.Hide()
        If DGV削除.Text = "[削除]" Then
            Dim Message As String
            Message = "[" + DGV(0, e.RowIndex).Value + "] を削除しますか？"
            Dim result As DialogResult =
                        MessageBox.Show(Message, "削除", MessageBoxButtons.OKCancel,
                        MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If result = DialogResult.OK Then
                Dim cn As New SqlClient.SqlConnection
                Dim cm As New SqlClient.SqlCommand
                Dim ds As New DataSet
                '接続
                cn.ConnectionString = SQL_FN_Dir + "Candidates" + SQL_FN_Ext


                ' The loop ends only once Open succeeds; each failure shows the error and calls
                ' ChkSql before retrying.
                Do
                    Try
                        cn.Open()
                        Exit Do
                    Catch ex As Exception
                        Message_Show(ex.Message)
                        ChkSql()
                        My.Application.DoEvents()
                    End Try
                Loop
                cm.Connection = cn
                Dim str As String = Obj.Text
                ' The table name is Obj.Text with a trailing non-zero digit removed: "Q2" becomes
                ' "Q", while "メモ" and "Q0" are left as they are.
                If Val(str.Substring(Len(str) - 1)) = 0 Then
                Else
                    str = str.Substring(0, Len(str) - 1)
                End If
                cm.CommandText =
                    "DELETE FROM " + str + " WHERE " +
                    "候補 = @候補"
                ' The clicked value is passed as a parameter, while the table name is joined into
                ' the SQL text.
                cm.Parameters.AddWithValue("@候補", DGV(0, e.RowIndex).Value)
                Try
                    ' The DELETE's result is ignored; on error, Finally still disposes both
                    ' objects before Exit Sub, so the memo copy below is skipped.
                    cm.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                    Exit Sub
                Finally
                    cm.Dispose()
                    cn.Dispose()
                End Try

            ElseIf result = DialogResult.Cancel Then
                ' Cancelling leaves the memo text unchanged.
                Exit Sub
            End If
        ElseIf DGV編集.Text = "[編集]" Then
            候補.Text = DGV(0, e.RowIndex).Value
            退避候補 = DGV(0, e.RowIndex).Value
        Else
        End If

        ' Runs after a delete, after an edit-mode click copies the value into 候補 and 退避候補, or
        ' after a plain click; only "メモ" copies the value out.
        Select Case Obj.Text
            Case "メモ"
                Dataメモ.inpMemo.Text = DGV(0, e.RowIndex).Value.ToString
            Case "A"
            Case "Q"
            Case Else
        End Select
    End Sub

    Private Sub DGV編集_Click(sender As Object, e As EventArgs) Handles DGV編集.Click
        If DGV.Rows.Count < 1 Then
            Exit Sub
        End If
        ' Height is recomputed from the form first so repeated toggles don't add up; edit mode
        ' then takes 40 pixels for the save and cancel items.
        DGV.Height = Me.Height - MenuStrip1.Height - MenuStrip2.Height
        Select Case DGV編集.Text
            Case "編集"
                DGV編集.Text = "[編集]"
                DGV削除.Visible = False
                DGV.Height = DGV.Height - 40
                DGV編集.Visible = True
                ToolStripLabel4.Visible = True
                DGV保存.Visible = True
                ToolStripLabel3.Visible = True
                DGV中止.Visible = True
            Case "[編集]"
                DGV編集.Text = "編集"
                DGV削除.Visible = True
                DGV.Height = DGV.Height + 40
                DGV編集.Visible = True
                ToolStripLabel4.Visible = True
                DGV保存.Visible = False
                ToolStripLabel3.Visible = False
                DGV中止.Visible = False
            Case Else
        End Select

    End Sub

    Private Sub DGV削除_Click(sender As Object, e As EventArgs) Handles DGV削除.Click
        If DGV.Rows.Count < 1 Then
            Exit Sub
        End If
        ' Delete mode hides every other action; leaving it brings back edit but keeps save and
        ' cancel hidden.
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
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Shows all seven toolbar items at once, for use from outside this form.
    ''' </summary>
    Public Sub Inpパーマ_DGV_Buttons_visible_True()
        DGV削除.Visible = True
        ToolStripLabel5.Visible = True
        DGV編集.Visible = True
        ToolStripLabel4.Visible = True
        DGV保存.Visible = True
        ToolStripLabel3.Visible = True
        DGV中止.Visible = True
    End Sub
    ''' <summary>
    ''' Hides the same seven items as the routine above.
    ''' </summary>
    Public Sub Inpパーマ_DGV_Buttons_visible_False()
        DGV削除.Visible = False
        ToolStripLabel5.Visible = False
        DGV編集.Visible = False
        ToolStripLabel4.Visible = False
        DGV保存.Visible = False
        ToolStripLabel3.Visible = False
        DGV中止.Visible = False
    End Sub

    Private Sub DGV保存_Click(sender As Object, e As EventArgs) Handles DGV保存.Click
        'データを保存します frm候補
        DGV.Height = Me.Height - 40
        候補修正("frm候補")
        DGV編集.Text = "編集"
        ' Refreshes the list with the text the user is editing; lbl_Index.Text selects the DataQA
        ' answer or question entry.
        If Obj.Text = "メモ" Then
            候補表示(Dataメモ.inpMemo.Text)
        End If
        If Obj.Text = "A" Then
            候補表示(DataQA.Answer(lbl_Index.Text).Text)
        End If
        If Obj.Text = "Q" Then
            候補表示(DataQA.Question(lbl_Index.Text).Text)
        End If
    End Sub

    ''' <summary>
    ''' Returns to normal mode without saving; the edited 候補 text is left as it is.
    ''' </summary>
    Private Sub DGV中止_Click(sender As Object, e As EventArgs) Handles DGV中止.Click
        DGV.Height = Me.Height - 40
        DGV削除.Visible = True
        ToolStripLabel5.Visible = True
        DGV編集.Visible = True
        ToolStripLabel4.Visible = True
        DGV保存.Visible = False
        ToolStripLabel3.Visible = False
        DGV中止.Visible = False
        DGV編集.Text = "編集"
    End Sub

    Private Sub DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        '候補をすべて表示します frm候補
        候補表示("")

    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        '入力内容をクリアします frm候補
        If Obj.Text = "メモ" Then
            ' Only the memo target is cleared; "A" and "Q" are left alone.
            Dataメモ.inpMemo.Text = ""
        End If

    End Sub

    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        ' Hiding rather than closing keeps the form instance and its grid for the next time it is
        ' shown.
        Me.Hide()

    End Sub

    Private Sub 確定_Click(sender As Object, e As EventArgs) Handles 確定.Click

    End Sub
End Class
