''' <summary>
''' Drives a customer-entry form where pressing Enter in a field moves focus along a fixed path: 名前,
''' なまえ, Zip, 番地, phone, mail, the era buttons, then 年, 月 and 日. Three lookups share the grid DGV,
''' and the text of DGV_Clicked_obj records which lookup filled it ("Zip", "Add" or "Name").
''' DGV_CellClick reads that text to decide whether a clicked row fills the address fields or opens
''' an existing customer's chart. Each lookup disables カルテ while it runs and enables it again
''' afterwards. Saving copies No into Data顧客 before calling 顧客データ更新 and カルテ表示, while 中断 only hides
''' the form. Both 保存 and 中断 show Dataカット and call dataForm_Enabled_True.
''' </summary>
Public Class inp顧客

    Private Sub Zip_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Zip.KeyPress

        If e.KeyChar = vbCr Then

            ' Marks the grid as holding postal-code lookup rows. The town lookup writes "Add" here
            ' instead, and the same-name check "Name".
            DGV_Clicked_obj.Text = "Zip"

            カルテ.Enabled = False

            ' The attention message and the status label are shown before the lookup starts; the
            ' DataMess window is hidden and its timer stopped once the lookup returns.
            SendMEssageToAttention("市町村のデータを　呼び出しています。")
            SSlbl.Text = "市町村を呼び出しています。"
            地名表示(Zip.Text)
            SSlbl.Text = ""

            ' Resets DataMess to its generic connection caption, so the next use of that window
            ' does not show this lookup's text.
            DataMess.Mess1.Text = "データへの接続"
            DataMess.Hide()
            DataMess.Timer.Enabled = False
            カルテ.Enabled = True
            カルテ.Show()
            ' Lets pending window messages run, so the re-enabled カルテ can redraw before focus
            ' moves.
            My.Application.DoEvents()

            ' The row count is turned into a string and converted back to Integer on assignment,
            ' so 3 rows give x = 3. With two or more rows the focus stays put so the user can pick
            ' a row. With one row or none, the focus goes on to 番地.
            Dim x As Integer = DGV.Rows.Count.ToString
            If x > 1 Then
            Else
                番地.Focus()
            End If
        End If

    End Sub
    Private Sub Zip_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zip.TextChanged

    End Sub

    Private Sub SS_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles SS.Validated

    End Sub

    Private Sub 番地_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 番地.KeyPress
        ' Enter in 番地 moves to the first phone field; phone fields 2 to 5 can only be reached by
        ' mouse or Tab.
        If e.KeyChar = vbCr Then
            電話番号1.Focus()
        End If
    End Sub
    Private Sub 番地_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 番地.TextChanged

    End Sub

    Private Sub 市町村_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 市町村.KeyPress
        If e.KeyChar = vbCr Then
            ' The "Add" mode makes a later grid click fill Zip and 市町村 from the clicked row, the
            ' same as the "Zip" mode.
            DGV_Clicked_obj.Text = "Add"
            カルテ.Enabled = False
            SSlbl.Text = "市町村を呼び出しています。"
            郵便番号表示(市町村.Text)
            SSlbl.Text = ""
            カルテ.Enabled = True
            ' Focus moves to 番地 only when the setting flag is True; otherwise it stays in 市町村.
            If M_設定.inp顧客_番地_Focus = True Then 番地.Focus()
        End If
    End Sub
    Private Sub 市町村_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 市町村.TextChanged

    End Sub

    Private Sub なまえ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles なまえ.GotFocus

    End Sub
    Private Sub なまえ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles なまえ.KeyPress
        If e.KeyChar = vbCr Then
            ' Enter in the reading field continues to the postal code, which starts the address
            ' lookup.
            Zip.Focus()
        End If
    End Sub
    Private Sub なまえ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles なまえ.TextChanged

    End Sub

    Private Sub Inp顧客_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub Inp顧客_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every load resets the form to a fixed 460 by 645 size at the screen's top-left corner.
        Me.Size = New Size(460, 645)
        Me.Top = 0
        Me.Left = 0

    End Sub

    Private Sub 名前_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 名前.KeyPress
        If e.KeyChar = vbCr Then
            SSlbl.Text = "名前の重複を調べています。"
            ' The "Name" mode makes DGV_CellClick open the clicked customer's chart instead of
            ' filling the address fields.
            DGV_Clicked_obj.Text = "Name"
            カルテ.Enabled = False
            名前重複調査(名前.Text)
            カルテ.Enabled = True
            SSlbl.Text = ""

            ' This threshold is 0, unlike the postal lookup's 1, so even a single matching row
            ' raises the notice.
            Dim x As Integer = DGV.Rows.Count.ToString

            If x > 0 Then

                Dim Message As String
                Dim Reply As DialogResult
                ' When there are matches the grid is left as it is, and the message tells the user
                ' that clicking a row abandons this entry.
                Message = "既存のデータに　重複の可能性があるお名前がありました。" & vbCr & vbLf & _
                          "データをクリックすると　顧客データの記入を中止して　そのカルテを表示します。"

                Reply = MessageBox.Show(Message, "同姓同名あり", MessageBoxButtons.OK, _
                                        MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

            Else
                ' With no possible duplicates the grid is hidden and entry continues at the
                ' reading field.
                DGV.Visible = False
                なまえ.Focus()
            End If
        End If
    End Sub
    Private Sub 名前_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 名前.TextChanged

    End Sub

    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick

        SSlbl.Text = ""
        Dim clickrow As Integer
        clickrow = e.RowIndex
        ' Clicking a column header gives a RowIndex of -1; there is no data row to read, so the
        ' handler exits.
        If clickrow < 0 Then Exit Sub
        ' A same-name row (column 0 is 番号) stops this entry unsaved: カルテ表示 hides this form
        ' and shows that customer's chart.
        If DGV_Clicked_obj.Text = "Name" Then
            ' Data顧客.No is written before カルテ表示 runs, the same order 保存 uses.
            Data顧客.No.Text = CStr(DGV(0, clickrow).Value)
            カルテ表示(False)
            Exit Sub
        End If

        市町村.Text = Trim(DGV.Item(1, e.RowIndex).Value.ToString) & " " & _
                                Trim(DGV.Item(2, e.RowIndex).Value.ToString) & " " & _
                                Trim(DGV.Item(3, e.RowIndex).Value.ToString)

        ' In address mode, column 0 holds the postal code and columns 1 to 3 are trimmed and
        ' joined with single spaces. For example, a row reading "A ", "B", " C" sets 市町村 to "A B
        ' C".
        Zip.Text = Trim(DGV.Item(0, e.RowIndex).Value.ToString)

        番地.Focus()

    End Sub

    ''' <summary>
    ''' Each era button writes its era name into 元号 and moves on to the year field. 空白 empties 元号.
    ''' </summary>
    Private Sub 明治_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 明治.Click
        元号.Text = "明治"
        年.Focus()
    End Sub

    Private Sub 大正_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 大正.Click
        元号.Text = "大正"
        年.Focus()
    End Sub

    Private Sub 昭和_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 昭和.Click
        元号.Text = "昭和"
        年.Focus()

    End Sub

    Private Sub 平成_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 平成.Click
        元号.Text = "平成"
        年.Focus()
    End Sub

    Private Sub 西暦_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 西暦.Click
        元号.Text = "西暦"
        年.Focus()
    End Sub
    Private Sub 空白_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 空白.Click
        元号.Text = ""
        年.Focus()
    End Sub
    Private Sub 保存_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub No_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles No.KeyPress

        If e.KeyChar = vbCr Then
            ' Val reads the leading digits, so "12abc" loads record 12, while an empty or
            ' non-numeric entry gives 0 and loads nothing.
            If Val(No.Text) > 0 Then
                Inp顧客データ表示()
            End If
        End If

    End Sub
    Private Sub No_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles No.TextChanged

    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles クリア.Click

        Dim Message As String
        Dim Reply As DialogResult

        Message = "データをクリアします。"
        ' Button2 (Cancel) is the default, so pressing Enter on this dialog keeps the data.
        Reply = MessageBox.Show(Message, "■　注意　■", MessageBoxButtons.OKCancel, _
                                MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If Reply = System.Windows.Forms.DialogResult.Cancel Then Exit Sub

        クリア.Enabled = False

        名前.Text = ""
        なまえ.Text = ""
        ' No is not cleared, so the record number survives the clear and a later 保存 still uses it.
        Zip.Text = ""
        市町村.Text = ""
        番地.Text = ""

        電話番号1.Text = ""
        電話番号2.Text = ""
        電話番号3.Text = ""
        電話番号4.Text = ""
        電話番号5.Text = ""

        メール1.Text = ""
        メール2.Text = ""
        メール3.Text = ""
        メール4.Text = ""
        メール5.Text = ""

        元号.Text = ""
        年.Text = ""
        月.Text = ""
        日.Text = ""

        クリア.Enabled = True

    End Sub
    Private Sub ToolStripButton1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 中断.Click

        ' Hides the form without clearing its fields, so the entered values remain if the form is
        ' shown again.
        Me.Hide()
        Dataカット.Show()
        dataForm_Enabled_True()

    End Sub

    Private Sub 保存_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存.Click

        保存.Enabled = False
        ' Dataカット is shown whether or not a save happens.
        Dataカット.Show()
        ' The save runs for any non-zero Val result, negative ones included, whereas No_KeyPress
        ' loads only values above 0. With No at 0, the form stays visible and nothing is written.
        If Val(No.Text) <> 0 Then
            Data顧客.No.Text = No.Text
            顧客データ更新()
            Me.Hide()
            カルテ表示(False)
        End If
        保存.Enabled = True
        ' Runs even when no save happened, so the data forms are re-enabled on both paths.
        dataForm_Enabled_True()

    End Sub
    Private Sub 電話番号1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 電話番号1.KeyPress
        If e.KeyChar = vbCr Then
            メール1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter in every phone field, not just the first, moves to the first mail field.
    ''' </summary>
    Private Sub 電話番号2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 電話番号2.KeyPress
        If e.KeyChar = vbCr Then
            メール1.Focus()
        End If
    End Sub
    Private Sub 電話番号3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 電話番号3.KeyPress
        If e.KeyChar = vbCr Then
            メール1.Focus()
        End If
    End Sub
    Private Sub 電話番号4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 電話番号4.KeyPress
        If e.KeyChar = vbCr Then
            メール1.Focus()
        End If
    End Sub
    Private Sub 電話番号5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 電話番号5.KeyPress
        If e.KeyChar = vbCr Then
            メール1.Focus()
        End If
    End Sub

    Private Sub メール1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles メール1.KeyPress
        ' Enter in any mail field moves to the 昭和 era button, so the birth date starts with that
        ' era preselected for a keyboard user.
        If e.KeyChar = vbCr Then
            昭和.Focus()
        End If
    End Sub
    Private Sub メール2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles メール2.KeyPress
        If e.KeyChar = vbCr Then
            昭和.Focus()
        End If
    End Sub
    Private Sub メール3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles メール3.KeyPress
        If e.KeyChar = vbCr Then
            昭和.Focus()
        End If
    End Sub
    Private Sub メール4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles メール4.KeyPress
        If e.KeyChar = vbCr Then
            昭和.Focus()
        End If
    End Sub
    Private Sub メール5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles メール5.KeyPress
        If e.KeyChar = vbCr Then
            昭和.Focus()
        End If
    End Sub
    Private Sub メール1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles メール1.TextChanged

    End Sub
    Private Sub 年_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 年.KeyPress
        ' Year, month and day form a chain; Enter in 日 does nothing, so the date is the end of the
        ' keyboard path.
        If e.KeyChar = vbCr Then
            月.Focus()
        End If
    End Sub
    Private Sub 年_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 年.TextChanged

    End Sub
    Private Sub 月_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 月.KeyPress
        If e.KeyChar = vbCr Then
            日.Focus()
        End If
    End Sub

    Private Sub 月_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 月.TextChanged

    End Sub

    Private Sub 日_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 日.KeyDown

    End Sub

    Private Sub 日_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 日.KeyPress

        If e.KeyChar = vbCr Then


        End If
    End Sub

    Private Sub 日_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 日.TextChanged

    End Sub

    Private Sub DGV_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub
End Class
