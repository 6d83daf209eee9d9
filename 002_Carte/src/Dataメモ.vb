''' <summary>
''' Lets the user edit ten memo labels through one shared input box. Clicking a label stores its
''' index in InpNo, moves inpMemo level with it and refreshes the shared candidate form frm候補, whose
''' Frm and Obj text are set to this form and "メモ" first. Typing filters candidates via 候補表示. Enter
''' saves the text as a candidate and as memo data for the stored index, then hides the editors.
''' Load must run first, since every click handler indexes the arrays it fills.
''' </summary>
Public Class Dataメモ
    Public hiduke() As System.Windows.Forms.Label
    Public memo() As System.Windows.Forms.Label


    Private Sub Dataメモ_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
    End Sub

    Private Sub Dataメモ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' Bounds of 10 give indexes 0 to 10; slot 0 stays empty so each index matches the label's
        ' number, and every loop starts at 1.
        ReDim hiduke(10)
        ReDim memo(10)
        hiduke(1) = 日付1
        hiduke(2) = 日付2
        hiduke(3) = 日付3
        hiduke(4) = 日付4
        hiduke(5) = 日付5
        hiduke(6) = 日付6
        hiduke(7) = 日付7
        hiduke(8) = 日付8
        hiduke(9) = 日付9
        hiduke(10) = 日付10
        memo(1) = メモ1
        memo(2) = メモ2
        memo(3) = メモ3
        memo(4) = メモ4
        memo(5) = メモ5
        memo(6) = メモ6
        memo(7) = メモ7
        memo(8) = メモ8
        memo(9) = メモ9
        memo(10) = メモ10

        For i = 1 To memo.Length - 1
            AddHandler memo(i).Click, AddressOf Memo_Click
        Next

    End Sub
    Private Sub Memo_Click(sender As Object, e As EventArgs)
        Dim i As Integer
        Dim p As Integer
        p = -1
        ' Finds the clicked label by reference; if none matches, p stays -1 and inpMemo is not
        ' moved, but the candidate form is still refreshed and shown.
        For i = 1 To memo.Length - 1
            If memo(i).Equals(sender) Then
                InpNo.Text = i
                p = i
                Exit For
            End If
        Next
        If p > -1 Then
            inpMemo.Top = memo(p).Top
            inpMemo.Visible = True
            frm候補.Hide()
        End If
        frm候補.Frm.Text = Me.Name
        frm候補.Obj.Text = "メモ"
        候補表示("")
        Frm候補_Size()
    End Sub

    Private Sub Dataメモ_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave
        inpMemo.Visible = False
        frm候補.Hide()
    End Sub

    Private Sub InpMemo_Click(sender As Object, e As EventArgs) Handles inpMemo.Click
        Frm候補_Size()
        frm候補.Frm.Text = Me.Name
        frm候補.Obj.Text = "メモ"
        候補表示("")
        frm候補.Show()
        inpMemo.Focus()
    End Sub
    Private Sub Frm候補_Size()
        ' Places the candidate form just below this form, aligned with inpMemo and as wide as it;
        ' the grid fills the height left under the two menu strips.
        frm候補.Top = Me.Top + Me.Height
        frm候補.Left = Me.Left + inpMemo.Left
        frm候補.Width = inpMemo.Width
        frm候補.DGV.Height = frm候補.Height - frm候補.MenuStrip1.Height - frm候補.MenuStrip2.Height
        frm候補.DGV.Width = frm候補.Width
        frm候補.Hide()
        ' The method always ends with the form shown, which undoes the Hide in Memo_Click.
        frm候補.Show()
    End Sub

    Private Sub InpMemo_GotFocus(sender As Object, e As EventArgs) Handles inpMemo.GotFocus

    End Sub

    Private Sub InpMemo_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles inpMemo.HelpRequested

    End Sub

    Private Sub InpMemo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles inpMemo.KeyPress
        If e.KeyChar = vbCr Then
            frm候補.Frm.Text = Me.Name
            frm候補.Obj.Text = "メモ"
            ' Kouho stays disabled only while the text is handled and is enabled again on both
            ' exit paths.
            Kouho.Enabled = False

            ' Len gives 0 for empty text, which is False, so empty input just closes the editor
            ' without saving anything.
            If Len(inpMemo.Text) Then
                frm候補.Obj.Text = "メモ"
                候補保存(inpMemo.Text, "メモ", "", 0)
            Else
                inpMemo.Visible = False
                frm候補.Hide()
                Kouho.Enabled = True
                Exit Sub
            End If

            メモデータ保存(InpNo.Text)


            inpMemo.Visible = False
            frm候補.Hide()
            inpかな.Hide()
            Kouho.Enabled = True
        End If
    End Sub

    Private Sub InpMemo_LostFocus(sender As Object, e As EventArgs) Handles inpMemo.LostFocus
    End Sub

    Private Sub InpMemo_TextChanged(sender As Object, e As EventArgs) Handles inpMemo.TextChanged
        frm候補.Frm.Text = Me.Name
        frm候補.Obj.Text = "メモ"
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = "inpMemo"
        候補表示(inpMemo.Text)
    End Sub

    Private Sub メモ1_Click(sender As Object, e As EventArgs) Handles メモ1.Click

    End Sub

    Private Sub InpCLR_Click(sender As Object, e As EventArgs) Handles inpCLR.Click
        inpMemo.Visible = False
        frm候補.Hide()


    End Sub

End Class
