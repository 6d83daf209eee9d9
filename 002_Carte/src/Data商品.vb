''' <summary>
''' A product sales screen. Typing a term and pressing Enter, or clicking 検索, runs 商品検索, and the
''' results appear in DGV. Clicking a grid row passes that row's column-1 value to 商品販売. 削除, 同じ and
''' the grid click each change the sales data first and then call 商品データ保存 followed by 商品データ表示. The
''' Load handler gathers the twenty date labels and twenty product labels into arrays indexed 1 to
''' 20 and hooks hover and leave handlers to the product labels.
''' </summary>
Public Class Data商品
    Public s_date() As Label
    ''' <summary>
    ''' Both arrays stay Nothing until the Load handler fills them, so nothing may index them before
    ''' Load runs.
    ''' </summary>
    Public sina() As Label

    Private Sub Sina_MouseHover(sender As Object, e As EventArgs)
    End Sub

    Private Sub Sina_MouseLeave(sender As Object, e As EventArgs)
    End Sub

    Private Sub 商品1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub 商品1_MouseHover(sender As Object, e As EventArgs)
    End Sub

    Private Sub 商品1_MouseLeave(sender As Object, e As EventArgs)
    End Sub

    Private Sub Inp_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Inp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Inp.KeyPress
        If e.KeyChar = Chr(13) Then
            If Len(Me.Inp.Text) = 0 Then
                Exit Sub
            End If
            商品検索(Me.Inp.Text)

            ' The grid is shown only when Rows.Count is at least 3. With 2 rows, ix is 1 and the
            ' grid stays hidden.
            Dim ix As Integer = Me.DGV.Rows.Count - 1
            If ix > 1 Then
                Me.DGV.Visible = True
                Me.中止.Visible = True
                Me.中止Space.Visible = True

            End If

        End If

    End Sub

    Private Sub Inp_TextChanged(sender As Object, e As EventArgs) Handles Inp.TextChanged
        ' Len returns a count, which converts to Boolean, so any non-empty text shows the cancel
        ' button and its spacer.
        If Len(Me.Inp.Text) Then
            Me.中止.Visible = True
            Me.中止Space.Visible = True

        Else
            Me.中止.Visible = False
            Me.中止Space.Visible = False
        End If
    End Sub

    Private Sub 検索_Click(sender As Object, e As EventArgs) Handles 検索.Click
        If Len(Me.Inp.Text) Then
            商品検索(Me.Inp.Text)
            Me.中止.Visible = True
            Me.中止Space.Visible = True
        End If

    End Sub

    Private Sub Data商品_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ReDim with 20 gives indexes 0 to 20. Index 0 is left Nothing, so the loops below start
        ' at 1 and stop at Length - 1, which is 20.
        ReDim Me.s_date(20)

        ReDim Me.sina(20)

        Me.s_date(1) = Me.日付1
        Me.s_date(2) = Me.日付2
        Me.s_date(3) = Me.日付3
        Me.s_date(4) = Me.日付4
        Me.s_date(5) = Me.日付5
        Me.s_date(6) = Me.日付6
        Me.s_date(7) = Me.日付7
        Me.s_date(8) = Me.日付8
        Me.s_date(9) = Me.日付9
        Me.s_date(10) = Me.日付10
        Me.s_date(11) = Me.日付11
        Me.s_date(12) = Me.日付12
        Me.s_date(13) = Me.日付13
        Me.s_date(14) = Me.日付14
        Me.s_date(15) = Me.日付15
        Me.s_date(16) = Me.日付16
        Me.s_date(17) = Me.日付17
        Me.s_date(18) = Me.日付18
        Me.s_date(19) = Me.日付19
        Me.s_date(20) = Me.日付20

        Me.sina(1) = Me.商品1
        Me.sina(2) = Me.商品2
        Me.sina(3) = Me.商品3
        Me.sina(4) = Me.商品4
        Me.sina(5) = Me.商品5
        Me.sina(6) = Me.商品6
        Me.sina(7) = Me.商品7
        Me.sina(8) = Me.商品8
        Me.sina(9) = Me.商品9
        Me.sina(10) = Me.商品10
        Me.sina(11) = Me.商品11
        Me.sina(12) = Me.商品12
        Me.sina(13) = Me.商品13
        Me.sina(14) = Me.商品14
        Me.sina(15) = Me.商品15
        Me.sina(16) = Me.商品16
        Me.sina(17) = Me.商品17
        Me.sina(18) = Me.商品18
        Me.sina(19) = Me.商品19
        Me.sina(20) = Me.商品20

        Dim ix As Integer

        For ix = 1 To Me.sina.Length - 1
            AddHandler Me.sina(ix).MouseHover, AddressOf Sina_MouseHover

        Next

        For ix = 1 To Me.sina.Length - 1
            AddHandler Me.sina(ix).MouseLeave, AddressOf Sina_MouseLeave
        Next
        Me.DGV.AllowUserToResizeColumns = False
        Me.DGV.AllowUserToResizeRows = False

    End Sub

    Private Sub 削除_Click(sender As Object, e As EventArgs) Handles 削除.Click
        Dim s_a As String = Me.日付1.Text

        ' The top date label is compared, as text, with today's short date string. On a mismatch
        ' the user must confirm, and No is the default button.
        If s_a <> Now.Date.ToShortDateString Then
            Dim s As String = "本日のデータではありませんが 販売データを削除しますか？"
            Dim kotae As DialogResult = MessageBox.Show(s, "商品データ削除", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)

            If kotae = DialogResult.No Then
                Exit Sub
            End If
        End If

        商品販売削除()
        Me.DGV.Visible = False
        ' DoEvents lets the hidden grid repaint before saving and redrawing.
        My.Application.DoEvents()
        商品データ保存()
        商品データ表示()

    End Sub

    Private Sub 中止_Click(sender As Object, e As EventArgs) Handles 中止.Click
        Me.DGV.Visible = False
        Me.Inp.Text = ""
        Me.中止.Visible = False
        Me.中止Space.Visible = False

    End Sub

    Private Sub 同じ_Click(sender As Object, e As EventArgs) Handles 同じ.Click
        商品販売(Me.商品1.Text)
        商品データ保存()
        商品データ表示()

    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        ' A header click gives a RowIndex of -1, which has no data row to sell.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Me.DGV.Visible = False
        Try
            商品販売(Me.DGV(1, e.RowIndex).Value)

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
        Me.DGV.Visible = False
        My.Application.DoEvents()
        商品データ保存()
        商品データ表示()

    End Sub

End Class
