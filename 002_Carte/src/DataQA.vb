' Ten question and ten answer text boxes are gathered into 1-based arrays at load, and their
' events go to shared handlers that find the sender's slot by scanning the array. Clicks, Enter
' and text changes place frm候補 just above the active box at the same width, then write this form's
' name, "Q" or "A", and the slot index into its Frm, Obj and lbl_Index fields. Enter also saves
' the box's trimmed text to column Q<n> or A<n> of the T_QA row whose 番号 matches Data顧客.No, then
' calls QAデータ表示. Kouho.Enabled is a shared flag: the Enter handlers clear it around 候補表示 so the
' TextChanged handlers return early.
Imports System.Data.SqlClient

Public Class DataQA
    ''' <summary>
    ''' Slot 0 is never filled; slots 1 to 10 hold the boxes after load, so every scan runs from 1
    ''' to Length - 1.
    ''' </summary>
    Public Question As TextBox()
    Public Answer As TextBox()

    Private Sub DataQA_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' ReDim with upper bound 10 gives 11 elements, 0 to 10, which lets Q1..Q10 sit at matching
        ' indices.
        ReDim Question(10)
        ReDim Answer(10)
        Question(1) = Q1
        Question(2) = Q2
        Question(3) = Q3
        Question(4) = Q4
        Question(5) = Q5
        Question(6) = Q6
        Question(7) = Q7
        Question(8) = Q8
        Question(9) = Q9
        Question(10) = Q10

        Answer(1) = A1
        Answer(2) = A2
        Answer(3) = A3
        Answer(4) = A4
        Answer(5) = A5
        Answer(6) = A6
        Answer(7) = A7
        Answer(8) = A8
        Answer(9) = A9
        Answer(10) = A10

        Dim i As Integer
        ' Length - 1 is 10, so each of Q1..Q10 is wired. The Handles clauses at the end of the
        ' class stay in force, so Q1's KeyPress runs both Q1_KeyPress and Question_KeyPress.
        For i = 1 To Question.Length - 1
            AddHandler Question(i).GotFocus, AddressOf Question_GotFocus
            AddHandler Question(i).KeyPress, AddressOf Question_KeyPress
            AddHandler Question(i).TextChanged, AddressOf Question_TextChanged
            AddHandler Question(i).Click, AddressOf Question_Click
            AddHandler Question(i).MouseHover, AddressOf Question_MouseHover
        Next i
        Dim j As Integer
        For j = 1 To Answer.Length - 1
            AddHandler Answer(j).GotFocus, AddressOf Answer_GotFocus
            AddHandler Answer(j).KeyPress, AddressOf Answer_KeyPress
            AddHandler Answer(j).TextChanged, AddressOf Answer_TextChanged
            AddHandler Answer(j).Click, AddressOf Answer_Click
            AddHandler Answer(j).MouseHover, AddressOf Answer_MouseHover
        Next j
    End Sub
    Private Sub Question_MouseHover(sender As Object, e As System.EventArgs)
        Dim x As Integer = -1
        Dim i As Integer
        ' Each shared handler uses the same linear scan, comparing by reference, to learn which
        ' box raised the event; x keeps -1 when no slot matches.
        For i = 1 To Question.Length - 1
            If Question(i).Equals(sender) Then
                x = i
                Exit For
            End If
        Next
        Question(i).SelectAll()
        Question(i).Focus()
    End Sub
    Private Sub Answer_MouseHover(sender As Object, e As System.EventArgs)
        Dim x As Integer = -1
        Dim i As Integer
        For i = 1 To Answer.Length - 1
            If Answer(i).Equals(sender) Then
                x = i
                Exit For
            End If
        Next
        ' Hovering an answer places inpかな top-aligned, 10 pixels to the right of this form, and
        ' names the box. For the third answer, Str(3) gives " 3", Trim drops the leading space,
        ' and Obj becomes "A3".
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = "A" & Trim(Str(x))
        inpかな.Top = Me.Top
        inpかな.Left = Me.Left + Me.Width + 10
        Answer(i).SelectAll()
        Answer(i).Focus()
    End Sub

    Private Sub Question_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim x As Integer = -1
        Dim i As Integer
        For i = 1 To Question.Length - 1
            If Question(i).Equals(sender) Then
                x = i
                Exit For
            End If
        Next

        Dim obj3 As TextBox = CType(sender, TextBox)

        ' The popup's bottom edge lands at the box's top. With form Top 100, box Top 40 and popup
        ' Height 120, its Top becomes 20.
        frm候補.Top = Me.Top + obj3.Top - frm候補.Height
        frm候補.Left = Me.Left + obj3.Left
        frm候補.Width = obj3.Width
        frm候補.Frm.Text = Me.Name
        frm候補.Obj.Text = "Q"
        ' The Integer index is converted to text, so slot 4 shows "4".
        frm候補.lbl_Index.Text = x
        frm候補.Show()
    End Sub
    Private Sub Answer_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim x As Integer = -1
        Dim i As Integer
        For i = 1 To Answer.Length - 1
            If Answer(i).Equals(sender) Then
                x = i
                Exit For
            End If
        Next

        Dim obj4 As TextBox = CType(sender, TextBox)
        frm候補.Top = Me.Top + obj4.Top - frm候補.Height
        frm候補.Left = Me.Left + obj4.Left
        frm候補.Width = obj4.Width
        frm候補.Frm.Text = Me.Name
        frm候補.Obj.Text = "A"
        frm候補.lbl_Index.Text = x
        frm候補.Show()
        frm候補.Focus()

    End Sub

    Private Sub Question_KeyPress(ByVal sender As Object, ByVal e As _
            System.Windows.Forms.KeyPressEventArgs)
        ' Only Chr(&HD), the Enter key, triggers display and saving; other keys pass through
        ' untouched.
        If e.KeyChar = Chr(&HD) Then
            Dim obj1 As TextBox = CType(sender, TextBox)
            frm候補.Top = Me.Top + obj1.Top - frm候補.Height
            frm候補.Left = Me.Left + obj1.Left
            frm候補.Width = obj1.Width
            frm候補.Frm.Text = Me.Name
            frm候補.Obj.Text = "Q"
            ' While Kouho is disabled, any TextChanged raised during this 候補表示 call exits at once
            ' instead of running the display again.
            Kouho.Enabled = False
            候補表示(obj1.Text)
            Kouho.Enabled = True
            '保存
            Dim x As Integer = -1
            Dim i As Integer
            For i = 1 To Question.Length - 1
                If Question(i).Equals(sender) Then
                    x = i
                    Exit For
                End If
            Next
            ' The row is saved before 候補保存 runs, and Q保存 itself ends by calling QAデータ表示.
            Q保存(x)
            '候補保存
            If Len(Question(x).Text) <> 0 Then
                frm候補.Obj.Text = "Q"
                候補保存(Question(x).Text, "Q", "", 0)
            End If
            ' This path has not set lbl_Index yet, so the slot is written here before the second
            ' 候補表示 call; an empty box skips both steps.
            If Len(Question(x).Text) <> 0 Then
                frm候補.Obj.Text = "Q"
                frm候補.lbl_Index.Text = x
                候補表示(Question(x).Text)
            End If
        End If
    End Sub
    Private Sub Answer_KeyPress(ByVal sender As Object, ByVal e As _
            System.Windows.Forms.KeyPressEventArgs)
        ' Mirrors Question_KeyPress for answers, using "A" in Obj and in the 候補保存 call.
        If e.KeyChar = Chr(&HD) Then
            Dim obj2 As TextBox = CType(sender, TextBox)
            frm候補.Top = Me.Top + obj2.Top - frm候補.Height
            frm候補.Left = Me.Left + obj2.Left
            frm候補.Width = obj2.Width

            frm候補.Frm.Text = Me.Name
            frm候補.Obj.Text = "A"
            ' Disabling Kouho blocks Answer_TextChanged for the length of this 候補表示 call.
            Kouho.Enabled = False
            候補表示(obj2.Text)
            Kouho.Enabled = True
            '保存
            Dim x As Integer = -1
            Dim i As Integer
            For i = 1 To Answer.Length - 1
                If Answer(i).Equals(sender) Then
                    x = i
                    Exit For
                End If
            Next
            A保存(x)

            '候補保存
            If Len(Answer(x).Text) <> 0 Then
                frm候補.Obj.Text = "A"
                候補保存(Answer(x).Text, "A", "", 0)
            End If
            If Len(Answer(x).Text) <> 0 Then
                frm候補.Obj.Text = "A"
                frm候補.lbl_Index.Text = x
                候補表示(Answer(x).Text)
            End If
        End If
    End Sub
    Private Sub Question_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Exits without changes while the Enter handlers hold Kouho disabled.
        If Kouho.Enabled = False Then
            Exit Sub
        Else

            Dim obj3 As TextBox = CType(sender, TextBox)
            frm候補.Top = Me.Top + obj3.Top - frm候補.Height
            frm候補.Left = Me.Left + obj3.Left
            frm候補.Width = obj3.Width
            frm候補.Frm.Text = Me.Name
            frm候補.Obj.Text = "Q"
            候補表示(obj3.Text)
            ' frm候補 takes focus after the first display; the index is written only in the
            ' non-empty branch below.
            frm候補.Focus()
            Dim x As Integer = -1
            Dim i As Integer
            For i = 1 To Question.Length - 1
                If Question(i).Equals(sender) Then
                    x = i
                    Exit For
                End If
            Next

            If Len(Question(x).Text) <> 0 Then
                frm候補.Obj.Text = "Q"
                frm候補.lbl_Index.Text = x
                候補表示(Question(x).Text)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Both GotFocus handlers are subscribed at load but do nothing.
    ''' </summary>
    Private Sub Question_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Answer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Answer_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Kouho.Enabled = False Then
            Exit Sub
        Else

            Dim x As Integer = -1
            Dim i As Integer
            For i = 1 To Answer.Length - 1
                If Answer(i).Equals(sender) Then
                    x = i
                    Exit For
                End If
            Next
            Dim obj4 As TextBox = CType(sender, TextBox)
            frm候補.Top = Me.Top + obj4.Top - frm候補.Height
            frm候補.Left = Me.Left + obj4.Left
            frm候補.Width = obj4.Width
            frm候補.Frm.Text = Me.Name
            frm候補.Obj.Text = "A"
            ' Unlike Question_TextChanged, the index is written before the first 候補表示 call, even
            ' when the box is empty.
            frm候補.lbl_Index.Text = x
            候補表示(obj4.Text)
            frm候補.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Writes one answer slot into T_QA, connecting to the database named by SQL_FN_Dir, "QA" and
    ''' SQL_FN_Ext.
    ''' </summary>
    Private Sub A保存(index As Integer) '　汎用
        Dim cn As New SqlConnection
        Dim cm As New SqlCommand

        cn.ConnectionString = SQL_FN_Dir & "QA" & SQL_FN_Ext
        ' Repeats with no attempt limit until Open succeeds. Each failure shows the message, calls
        ' ChkSql and pumps messages through DoEvents so the window keeps responding.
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
        Dim ReNo As Integer
        '●行の存在を確認
        cm.CommandText = "SELECT COUNT(*) FROM " & "T_QA" & _
                                " where 番号= " & Val(Data顧客.No.Text) & ""
        ' Val reads the leading number of the customer text, so "0123" gives 123 and text with no
        ' leading digits gives 0.
        ReNo = cm.ExecuteScalar()
        If ReNo <> 0 Then
            '処理を継続
        Else
            ' The new row carries only 番号. Any insert error is swallowed, so a row that already
            ' exists still reaches the UPDATE.
            cm.CommandText = "INSERT INTO " & "T_QA" & " (番号) VALUES('" & _
                               Val(Data顧客.No.Text) & "')"
            Try
                cm.ExecuteScalar()
            Catch ex As Exception
                '行がある時
                '占有を調べる
            End Try
        End If
        Dim obj As Object

        '●行が存在する場合の処理
        Dim W As String = ""
        ' The column is built from the slot, so index 7 gives SET A7=@Text.
        W = "A" & Trim(Str(index)) & "=@Text"
        cm.CommandText = "UPDATE " & "T_QA" & "" & " SET " & W & _
                         " where 番号= @No"
        ' The text goes in as a parameter with surrounding spaces trimmed; the number is passed
        ' through Val.
        cm.Parameters.AddWithValue("@Text", Trim(Answer(index).Text))
        cm.Parameters.AddWithValue("@No", Val(Data顧客.No.Text))

        obj = cm.ExecuteScalar()

        ' The connection is closed and disposed before QAデータ表示 runs.
        cn.Close()
        cn.Dispose()
        QAデータ表示()
    End Sub
    ''' <summary>
    ''' Same flow as A保存, but it writes a Q&lt;n&gt; column from the Question array.
    ''' </summary>
    Private Sub Q保存(index As Integer) '　汎用
        Dim cn As New SqlConnection
        Dim cm As New SqlCommand

        cn.ConnectionString = SQL_FN_Dir & "QA" & SQL_FN_Ext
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
        Dim ReNo As Integer
        '●行の存在を確認
        cm.CommandText = "SELECT COUNT(*) FROM " & "T_QA" & _
                                " where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""
        ReNo = cm.ExecuteScalar()
        If ReNo <> 0 Then
            '処理を継続

        Else
            cm.CommandText = "INSERT INTO " & "T_QA" & " (番号) VALUES('" & _
                               Val(Data顧客.No.Text) & "')"
            Try
                cm.ExecuteScalar()
            Catch ex As Exception
                '行がある時
                '占有を調べる
            End Try
        End If
        Dim obj As Object

        '●行が存在する場合の処理
        Dim W As String = ""
        W = "Q" & Trim(Str(index)) & " = @Text "

        cm.CommandText = "UPDATE " & "T_QA" & "" & " SET " & W & _
                         " where 番号 = @No"
        cm.Parameters.AddWithValue("@Text", Trim(Question(index).Text))
        ' Unlike A保存, @No receives the raw customer text rather than its Val value.
        cm.Parameters.AddWithValue("@No", Data顧客.No.Text)
        obj = cm.ExecuteScalar()
        cn.Close()
        cn.Dispose()
        QAデータ表示()
    End Sub
    ''' <summary>
    ''' These Handles-wired handlers are empty; the shared handlers added at load do the work for
    ''' the same events.
    ''' </summary>
    Private Sub Q1_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Q1.KeyPress

    End Sub

    Private Sub Q1_TextChanged(sender As System.Object, e As System.EventArgs) Handles Q1.TextChanged

    End Sub

    Private Sub Q9_TextChanged(sender As System.Object, e As System.EventArgs) Handles Q9.TextChanged

    End Sub

    Private Sub Q2_TextChanged(sender As System.Object, e As System.EventArgs) Handles Q2.TextChanged

    End Sub

    ''' <summary>
    ''' frm候補 is hidden whenever the pointer leaves this form.
    ''' </summary>
    Private Sub DataQA_MouseLeave(sender As Object, e As System.EventArgs) Handles MyBase.MouseLeave
        frm候補.Hide()
    End Sub

    ''' <summary>
    ''' The toolbar button's click handler is empty.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click

    End Sub
End Class
