' Runs the inpパーマ entry form: 保存_Click copies every input field, trimmed, into row 1 of Dataパーマ,
' books the S and G item/amount pairs from that row through レジ金額登録, refreshes the register view
' for the customer in Data顧客.No, calls パーマデータ保存 and パーマデータ表示(1), and then passes each non-blank
' field to 候補保存 under its category. The focus and key handlers share the obj text box as the name
' of the active field, refresh the candidate grid through DGV候補表示 with that field's category and
' text, and show inpかな. 同じ_Click books charges again from the values already in row 1, and
' 削除_Click confirms before calling PrmDataDel. PB11 takes a dropped file path into LB11 and loads
' it as its image.
Imports System.Data.SqlClient
Partial Public Class inpパーマ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads nothing from this form's fields and books both charge pairs from row 1 of Dataパーマ as
    ''' it stands. The customer number is passed as Trim(Str(Val(...))): "123" gives Val 123, Str "
    ''' 123" with a leading sign space, and Trim "123". Text that does not start with a number gives
    ''' "0". IncPrmData runs after the booking, and カルテ is disabled only for these steps.
    ''' </summary>
    Private Sub 同じ_Click(sender As Object, e As EventArgs) Handles 同じ.Click
        カルテ.Enabled = False
        Call dataForm_Enabled_False()
        'レジ金額計算処理
        レジ金額登録(Dataパーマ.P日付(1).Text, Val(Dataパーマ.S項目(1).Text), Val(Dataパーマ.S金額(1).Text), Dataパーマ.主担当(1).Text)
        レジ金額登録(Dataパーマ.P日付(1).Text, Val(Dataパーマ.G項目(1).Text), Val(Dataパーマ.G金額(1).Text), Dataパーマ.主担当(1).Text)
        レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), 0)
        '施術回数・振替券更新
        IncPrmData()
        カルテ.Enabled = True
        inpかな.Hide()
        Me.Hide()

        ' Re-enables the data forms after both inpかな and this form are hidden, so the disable and
        ' enable still pair up even though the form is no longer visible.
        dataForm_Enabled_True()
    End Sub
    Private Sub 削除_Click(sender As Object, e As EventArgs) Handles 削除.Click
        Dim Dret As Integer
        Dret = MsgBox("直近のデータを削除しますか？", MsgBoxStyle.OkCancel)
        ' With OkCancel, MsgBox returns 2 (Cancel) for the Cancel button and also when the box is
        ' closed, so nothing is deleted in either case.
        If Dret = 2 Then Exit Sub
        カルテ.Enabled = False
        ' Unlike the save paths, this handler does not call dataForm_Enabled_False or
        ' dataForm_Enabled_True. Only カルテ is disabled while PrmDataDel runs.
        PrmDataDel()
        カルテ.Enabled = True
    End Sub
    ''' <summary>
    ''' The order of steps matters. The flag-specific picture work runs first, then the fields are
    ''' copied into row 1. The charges are then booked from the copied row 1 values, so they use
    ''' this form's trimmed text. After the data is saved and shown, candidates are recorded, inpカラー
    ''' is filled, and the form is cleared last.
    ''' </summary>
    Private Sub 保存_Click(sender As Object, e As EventArgs) Handles 保存.Click
        Me.Cursor = Cursors.WaitCursor

        保存.Enabled = False
        Call dataForm_Enabled_False()
        ' "記入" (new entry) stores the photos, saves the picture boxes and updates the counts;
        ' IncPrmData moves the photos down once more, so DecPrmPic brings them back. "修正"
        ' (edit) only saves the picture boxes. Any other value skips all three, but the fields are
        ' still copied and the charges are still booked.
        Select Case 修正フラグ.Text
            Case "記入"
                IncPrmPic()
                SaveInpPrmPB()
                IncPrmData()
                DecPrmPic()
            Case "修正"
                SaveInpPrmPB()
            Case Else

        End Select
        ' Labels and images are copied only for the same two flag values that get picture handling
        ' above. For any other flag, row 1 keeps its previous pictures while every text field
        ' below is overwritten.
        If 修正フラグ.Text = "記入" Or 修正フラグ.Text = "修正" Then
            Dataパーマ.LB11.Text = LB11.Text
            Dataパーマ.LB12.Text = LB12.Text
            Dataパーマ.LB13.Text = LB13.Text
            Dataパーマ.LB14.Text = LB14.Text
            Dataパーマ.LB15.Text = LB15.Text
            Dataパーマ.LB16.Text = LB16.Text

            Dataパーマ.PB1(1).Image = PB11.Image
            Dataパーマ.PB2(1).Image = PB12.Image
            Dataパーマ.PB3(1).Image = PB13.Image
            Dataパーマ.PB4(1).Image = PB14.Image
            Dataパーマ.PB5(1).Image = PB15.Image
            Dataパーマ.PB6(1).Image = PB16.Image
        End If


        ' Value.Date drops the time, and converting a midnight Date to text gives the short date
        ' alone in the current culture. That text is what both レジ金額登録 calls receive as their date.
        Dataパーマ.P日付(1).Text = 日付.Value.Date
        Dataパーマ.主担当(1).Text = Trim(主担当.Text)
        Dataパーマ.スタイル(1).Text = Trim(スタイル.Text)
        Dataパーマ.S項目(1).Text = Trim(S項目.Text)
        Dataパーマ.S金額(1).Text = Trim(S金額.Text)

        Dataパーマ.技術(1).Text = Trim(技術.Text)
        Dataパーマ.G項目(1).Text = Trim(G項目.Text)
        Dataパーマ.G金額(1).Text = Trim(G金額.Text)

        Dataパーマ.薬液1(1).Text = Trim(薬液1.Text)
        Dataパーマ.薬液2(1).Text = Trim(薬液2.Text)
        Dataパーマ.薬液3(1).Text = Trim(薬液3.Text)
        Dataパーマ.薬液4(1).Text = Trim(薬液4.Text)
        Dataパーマ.薬液5(1).Text = Trim(薬液5.Text)
        Dataパーマ.薬液6(1).Text = Trim(薬液6.Text)
        Dataパーマ.薬液7(1).Text = Trim(薬液7.Text)
        Dataパーマ.薬液8(1).Text = Trim(薬液8.Text)

        Dataパーマ.薬液量1(1).Text = Trim(薬液量1.Text)
        Dataパーマ.薬液量2(1).Text = Trim(薬液量2.Text)
        Dataパーマ.薬液量3(1).Text = Trim(薬液量3.Text)
        Dataパーマ.薬液量4(1).Text = Trim(薬液量4.Text)
        Dataパーマ.薬液量5(1).Text = Trim(薬液量5.Text)
        Dataパーマ.薬液量6(1).Text = Trim(薬液量6.Text)
        Dataパーマ.薬液量7(1).Text = Trim(薬液量7.Text)
        Dataパーマ.薬液量8(1).Text = Trim(薬液量8.Text)

        Dataパーマ.パート1(1).Text = Trim(パート1.Text)
        Dataパーマ.パート2(1).Text = Trim(パート2.Text)
        Dataパーマ.パート3(1).Text = Trim(パート3.Text)
        Dataパーマ.パート4(1).Text = Trim(パート4.Text)
        Dataパーマ.パート5(1).Text = Trim(パート5.Text)
        Dataパーマ.パート6(1).Text = Trim(パート6.Text)

        Dataパーマ.施術1(1).Text = Trim(施術1.Text)
        Dataパーマ.施術2(1).Text = Trim(施術2.Text)
        Dataパーマ.施術3(1).Text = Trim(施術3.Text)
        Dataパーマ.施術4(1).Text = Trim(施術4.Text)
        Dataパーマ.施術5(1).Text = Trim(施術5.Text)
        Dataパーマ.施術6(1).Text = Trim(施術6.Text)

        Dataパーマ.タイム(1).Text = Trim(タイム.Text)
        ' The two レジ金額登録 calls below use Val, which parses only a leading number. An amount of
        ' "3000円" books 3000, "1,000" books 1 because the comma ends the number, and a blank
        ' amount books 0.
        Dataパーマ.メモ(1).Text = Trim(メモ.Text)

        レジ金額登録(Dataパーマ.P日付(1).Text, Val(Dataパーマ.S項目(1).Text), Val(Dataパーマ.S金額(1).Text), Dataパーマ.主担当(1).Text)
        レジ金額登録(Dataパーマ.P日付(1).Text, Val(Dataパーマ.G項目(1).Text), Val(Dataパーマ.G金額(1).Text), Dataパーマ.主担当(1).Text)

        レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), 0)

        パーマデータ保存()
        パーマデータ表示(1)
        ' Lets pending window messages run so the redisplay of row 1 is painted before the
        ' candidate saves. 保存 is still disabled, so a click queued meanwhile cannot start a second
        ' save.
        My.Application.DoEvents()

        '候補に登録
        If Len(スタイル.Text) <> 0 Then
            ' Len skips only empty fields, so a field holding just spaces is still saved. The
            ' untrimmed text is passed here, while row 1 received the trimmed value. Only スタイル and
            ' 技術 pass their item and amount; the later categories pass "" and 0.
            frm候補.Obj.Text = "スタイル"
            候補保存(スタイル.Text, "スタイル", S項目.Text, Val(S金額.Text))
        End If
        If Len(技術.Text) <> 0 Then
            frm候補.Obj.Text = "技術"
            候補保存(技術.Text, "技術", G項目.Text, Val(G金額.Text))
        End If

        ' All eight 薬液 boxes are recorded under the one category "薬液". The 薬液量 amounts are never
        ' recorded as candidates.
        If Len(薬液1.Text) <> 0 Then
            frm候補.Obj.Text = "薬液"
            候補保存(薬液1.Text, "薬液", "", 0)
        End If
        If Len(薬液2.Text) <> 0 Then
            frm候補.Obj.Text = "薬液"
            候補保存(薬液2.Text, "薬液", "", 0)
        End If
        If Len(薬液3.Text) <> 0 Then
            frm候補.Obj.Text = "薬液"
            候補保存(薬液3.Text, "薬液", "", 0)
        End If
        If Len(薬液4.Text) <> 0 Then
            frm候補.Obj.Text = "薬液"
            候補保存(薬液4.Text, "薬液", "", 0)
        End If
        If Len(薬液5.Text) <> 0 Then
            frm候補.Obj.Text = "薬液"
            候補保存(薬液5.Text, "薬液", "", 0)
        End If
        If Len(薬液6.Text) <> 0 Then
            frm候補.Obj.Text = "薬液"
            候補保存(薬液6.Text, "薬液", "", 0)
        End If
        If Len(薬液7.Text) <> 0 Then
            frm候補.Obj.Text = "薬液"
            候補保存(薬液7.Text, "薬液", "", 0)
        End If
        If Len(薬液8.Text) <> 0 Then
            frm候補.Obj.Text = "薬液"
            候補保存(薬液8.Text, "薬液", "", 0)
        End If

        ' The six パート boxes share the category "パート", in the same pattern as 薬液.
        If Len(パート1.Text) <> 0 Then
            frm候補.Obj.Text = "パート"
            候補保存(パート1.Text, "パート", "", 0)
        End If
        If Len(パート2.Text) <> 0 Then
            frm候補.Obj.Text = "パート"
            候補保存(パート2.Text, "パート", "", 0)
        End If
        If Len(パート3.Text) <> 0 Then
            frm候補.Obj.Text = "パート"
            候補保存(パート3.Text, "パート", "", 0)
        End If
        If Len(パート4.Text) <> 0 Then
            frm候補.Obj.Text = "パート"
            候補保存(パート4.Text, "パート", "", 0)
        End If
        If Len(パート5.Text) <> 0 Then
            frm候補.Obj.Text = "パート"
            候補保存(パート5.Text, "パート", "", 0)
        End If
        If Len(パート6.Text) <> 0 Then
            frm候補.Obj.Text = "パート"
            候補保存(パート6.Text, "パート", "", 0)
        End If

        ' The six 施術 boxes share the category "施術".
        If Len(施術1.Text) <> 0 Then
            frm候補.Obj.Text = "施術"
            候補保存(施術1.Text, "施術", "", 0)
        End If
        If Len(施術2.Text) <> 0 Then
            frm候補.Obj.Text = "施術"
            候補保存(施術2.Text, "施術", "", 0)
        End If
        If Len(施術3.Text) <> 0 Then
            frm候補.Obj.Text = "施術"
            候補保存(施術3.Text, "施術", "", 0)
        End If
        If Len(施術4.Text) <> 0 Then
            frm候補.Obj.Text = "施術"
            候補保存(施術4.Text, "施術", "", 0)
        End If
        If Len(施術5.Text) <> 0 Then
            frm候補.Obj.Text = "施術"
            候補保存(施術5.Text, "施術", "", 0)
        End If
        If Len(施術6.Text) <> 0 Then
            frm候補.Obj.Text = "施術"
            候補保存(施術6.Text, "施術", "", 0)
        End If

        ' メモ and タイム are recorded as whole texts under their own categories, with no item or
        ' amount.
        If Len(メモ.Text) <> 0 Then
            frm候補.Obj.Text = "メモ"
            候補保存(メモ.Text, "メモ", "", 0)
        End If
        If Len(タイム.Text) <> 0 Then
            frm候補.Obj.Text = "タイム"
            候補保存(タイム.Text, "タイム", "", 0)
        End If

        ' Copies the untrimmed style, register item and amount into inpカラー while this form's
        ' fields still hold them, before the clear below.
        inpカラー.スタイル.Text = スタイル.Text
        inpカラー.レジ項目.Text = S項目.Text
        inpカラー.金額.Text = S金額.Text
        Me.Cursor = Cursors.Default
        Me.Hide()
        ' Called directly with Nothing for both sender and e, so that handler's body must not read
        ' either argument.
        Call データクリア_Click(Nothing, Nothing)
        Call TextBoxBCWhite(Me)
        dataForm_Enabled_True()
        保存.Enabled = True
        inpかな.Hide()
    End Sub


    Private Sub スタイル_Click(sender As Object, e As EventArgs) Handles スタイル.Click
    End Sub

    ''' <summary>
    ''' obj is set before SetOBJtextandTextBoxBcIvory and InpかなShow run, so both are called while
    ''' obj names this field. The grid is filtered by the text already in the box.
    ''' </summary>
    Private Sub スタイル_GotFocus(sender As Object, e As EventArgs) Handles スタイル.GotFocus
        obj.Text = "スタイル"
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "スタイル", スタイル.Text)
        InpかなShow(Me)
    End Sub

    Private Sub スタイル_KeyPress(sender As Object, e As KeyPressEventArgs) Handles スタイル.KeyPress
        If e.KeyChar = vbCr Then
            ' Cuts the text to its first 50 characters only when Enter is pressed; for example, a
            ' 60-character entry keeps characters 1–50. Text that is typed or pasted without
            ' pressing Enter is not cut.
            If Len(スタイル.Text) > 50 Then スタイル.Text = スタイル.Text.Substring(0, 50)

            DGV候補表示(Me.Name, "スタイル", スタイル.Text)
            obj.Text = "スタイル"
            inpかな.Obj.Text = obj.Text
            ' Only スタイル pushes its text to inpカラー on Enter. 技術_KeyPress does the same refresh but
            ' pushes nothing.
            inpカラー.スタイル.Text = スタイル.Text
        End If

    End Sub

    ''' <summary>
    ''' Clicking an already focused box raises no GotFocus, so this handler marks the field again
    ''' without refreshing the candidate grid.
    ''' </summary>
    Private Sub 技術_Click(sender As Object, e As EventArgs) Handles 技術.Click
        obj.Text = "技術"
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
    End Sub

    Private Sub 技術_GotFocus(sender As Object, e As EventArgs) Handles 技術.GotFocus
        obj.Text = "技術"
        SetOBJtextandTextBoxBcIvory(Me, sender, True)

        DGV候補表示(Me.Name, "技術", 技術.Text)
        InpかなShow(Me)
    End Sub

    Private Sub 技術_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 技術.KeyPress
        If e.KeyChar = vbCr Then
            If Len(技術.Text) > 50 Then 技術.Text = 技術.Text.Substring(0, 50)

            DGV候補表示(Me.Name, "技術", 技術.Text)
            obj.Text = "技術"
            inpかな.Obj.Text = obj.Text

        End If


    End Sub
    ''' <summary>
    ''' Sets obj to the numbered name and tells inpかな which form and field it is serving. It places
    ''' inpかな 10 pixels to the right of this form, e.g. a form at Left 100 with Width 800 puts it at
    ''' 910. It does not show inpかな; the GotFocus handler does that.
    ''' </summary>
    Private Sub 薬液1_Click(sender As Object, e As EventArgs) Handles 薬液1.Click
        obj.Text = "薬液1"
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = obj.Text

        inpかな.Top = Me.Top
        inpかな.Left = Me.Left + Me.Width + 10

    End Sub

    Private Sub 薬液2_Click(sender As Object, e As EventArgs) Handles 薬液2.Click
        obj.Text = "薬液2"
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = obj.Text

        inpかな.Top = Me.Top
        inpかな.Left = Me.Left + Me.Width + 10
    End Sub

    Private Sub 薬液3_Click(sender As Object, e As EventArgs) Handles 薬液3.Click
        obj.Text = "薬液3"
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = obj.Text

        inpかな.Top = Me.Top
        inpかな.Left = Me.Left + Me.Width + 10
    End Sub

    Private Sub 薬液4_Click(sender As Object, e As EventArgs) Handles 薬液4.Click
        obj.Text = "薬液4"
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = obj.Text

        inpかな.Top = Me.Top
        inpかな.Left = Me.Left + Me.Width + 10
    End Sub

    Private Sub 薬液5_Click(sender As Object, e As EventArgs) Handles 薬液5.Click
        obj.Text = "薬液5"
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = obj.Text

        inpかな.Top = Me.Top
        inpかな.Left = Me.Left + Me.Width + 10
    End Sub

    Private Sub 薬液6_Click(sender As Object, e As EventArgs) Handles 薬液6.Click
        obj.Text = "薬液6"
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = obj.Text

        inpかな.Top = Me.Top
        inpかな.Left = Me.Left + Me.Width + 10
    End Sub

    Private Sub 薬液7_Click(sender As Object, e As EventArgs) Handles 薬液7.Click
        obj.Text = "薬液7"
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = obj.Text

        inpかな.Top = Me.Top
        inpかな.Left = Me.Left + Me.Width + 10
    End Sub

    Private Sub 薬液8_Click(sender As Object, e As EventArgs) Handles 薬液8.Click
        obj.Text = "薬液8"
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = obj.Text

        inpかな.Top = Me.Top
        inpかな.Left = Me.Left + Me.Width + 10
    End Sub

    ''' <summary>
    ''' obj is not assigned here. The category comes from the literal "薬液", which all eight boxes
    ''' share, and obj keeps the numbered name set by the Click handler or whatever was set before.
    ''' </summary>
    Private Sub 薬液1_GotFocus(sender As Object, e As EventArgs) Handles 薬液1.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "薬液", 薬液1.Text)
        InpかなShow(Me)

    End Sub

    Private Sub 薬液2_GotFocus(sender As Object, e As EventArgs) Handles 薬液2.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "薬液", 薬液2.Text)
        InpかなShow(Me)
    End Sub

    Private Sub 薬液3_GotFocus(sender As Object, e As EventArgs) Handles 薬液3.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "薬液", 薬液3.Text)
        InpかなShow(Me)
    End Sub

    Private Sub 薬液4_GotFocus(sender As Object, e As EventArgs) Handles 薬液4.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "薬液", 薬液4.Text)
        InpかなShow(Me)
    End Sub

    Private Sub 薬液5_GotFocus(sender As Object, e As EventArgs) Handles 薬液5.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "薬液", 薬液5.Text)
        InpかなShow(Me)
    End Sub

    Private Sub 薬液6_GotFocus(sender As Object, e As EventArgs) Handles 薬液6.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "薬液", 薬液6.Text)
        InpかなShow(Me)
    End Sub

    Private Sub 薬液7_GotFocus(sender As Object, e As EventArgs) Handles 薬液7.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "薬液", 薬液7.Text)
        InpかなShow(Me)
    End Sub

    Private Sub 薬液8_GotFocus(sender As Object, e As EventArgs) Handles 薬液8.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "薬液", 薬液8.Text)
        InpかなShow(Me)
    End Sub

    ''' <summary>
    ''' One handler covers all eight amount boxes. It refreshes no candidates and does not show
    ''' inpかな; it only marks the box and enables DGV.
    ''' </summary>
    Private Sub 薬液量_GotFocus(sender As Object, e As EventArgs) Handles _
        薬液量1.GotFocus, 薬液量2.GotFocus, 薬液量3.GotFocus, 薬液量4.GotFocus, 薬液量5.GotFocus, 薬液量6.GotFocus, 薬液量7.GotFocus, 薬液量8.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV.Enabled = True
    End Sub


    ''' <summary>
    ''' Same pattern as the 薬液 boxes, with all six パート boxes sharing the category "パート" and obj left
    ''' unassigned.
    ''' </summary>
    Private Sub パート1_GotFocus(sender As Object, e As EventArgs) Handles パート1.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート1.Text)
        InpかなShow(Me)
    End Sub

    Private Sub パート2_GotFocus(sender As Object, e As EventArgs) Handles パート2.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート2.Text)
        InpかなShow(Me)
    End Sub
    Private Sub パート3_GotFocus(sender As Object, e As EventArgs) Handles パート3.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート3.Text)
        InpかなShow(Me)
    End Sub
    Private Sub パート4_GotFocus(sender As Object, e As EventArgs) Handles パート4.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート4.Text)
        InpかなShow(Me)
    End Sub

    Private Sub パート5_GotFocus(sender As Object, e As EventArgs) Handles パート5.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート5.Text)
        InpかなShow(Me)
    End Sub
    Private Sub パート6_GotFocus(sender As Object, e As EventArgs) Handles パート6.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "パート", パート6.Text)
        InpかなShow(Me)
    End Sub

    ''' <summary>
    ''' Same pattern for the six 施術 boxes, with the category "施術".
    ''' </summary>
    Private Sub 施術1_GotFocus(sender As Object, e As EventArgs) Handles 施術1.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "施術", 施術1.Text)
        InpかなShow(Me)
    End Sub

    Private Sub 施術2_GotFocus(sender As Object, e As EventArgs) Handles 施術2.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "施術", 施術2.Text)
        InpかなShow(Me)
    End Sub
    Private Sub 施術3_GotFocus(sender As Object, e As EventArgs) Handles 施術3.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "施術", 施術3.Text)
        InpかなShow(Me)
    End Sub
    Private Sub 施術4_GotFocus(sender As Object, e As EventArgs) Handles 施術4.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "施術", 施術4.Text)
        InpかなShow(Me)
    End Sub
    Private Sub 施術5_GotFocus(sender As Object, e As EventArgs) Handles 施術5.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)
        DGV候補表示(Me.Name, "施術", 施術5.Text)
        InpかなShow(Me)
    End Sub

    Private Sub 施術6_GotFocus(sender As Object, e As EventArgs) Handles 施術6.GotFocus
        SetOBJtextandTextBoxBcIvory(Me, sender, True)

        DGV候補表示(Me.Name, "施術", 施術6.Text)
        InpかなShow(Me)
    End Sub

    Private Sub 日付_GotFocus(sender As Object, e As EventArgs) Handles 日付.GotFocus

    End Sub
    ''' <summary>
    ''' Any change of the value moves focus to 主担当, including a change made by code rather than by
    ''' the user.
    ''' </summary>
    Private Sub 日付_ValueChanged(sender As Object, e As EventArgs) Handles 日付.ValueChanged
        主担当.Focus()

    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only if it is attached or called elsewhere.
    ''' Focusing スタイル at the end raises スタイル_GotFocus when that box was not already focused, which
    ''' calls DGV候補表示 a second time.
    ''' </summary>
    Private Sub 主担当_SelectedIndexChanged(sender As Object, e As EventArgs)
        inpレジ.inp主担当者.Text = 主担当.Text
        DGV候補表示(Me.Name, "スタイル", スタイル.Text)
        obj.Text = "スタイル"
        inpかな.Obj.Text = obj.Text
        スタイル.Focus()


    End Sub

    Private Sub 金額_GotFocus(sender As Object, e As EventArgs)
    End Sub
    '**************************************************
    '*　右写真入力　　　
    '**************************************************
    Private Sub PB11_Click(sender As Object, e As EventArgs) Handles PB11.Click
        ' Passes this form's name, the box name, its current image and the path held in LB11 to
        ' Inpスタイル. It makes READ and SAVE visible and opens that form with Show, which is not
        ' modal, so this handler returns at once.
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB11.Name
        Inpスタイル.PB.Image = PB11.Image
        Inpスタイル.TMPFile.Text = LB11.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()

    End Sub
    Private Sub PB11_DragDrop(sender As Object, e As DragEventArgs) Handles PB11.DragDrop
        ' FileDrop data is a String array, and only the first dropped path is used. LB11 is
        ' updated before the load, so if the load fails, LB11 holds the new path while PB11 keeps
        ' its old image.
        LB11.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)      ' ファイルパス取り出し
        ' Image.FromFile keeps the file locked while the image is in use. A file that is not an
        ' image makes it throw, and the message is shown.
        Try
            PB11.Image = Image.FromFile(LB11.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect. Any other data gets None, and then no DragDrop is
    ''' raised, so PB11_DragDrop can assume file-list data.
    ''' </summary>
    Private Sub PB11_DragEnter(sender As Object, e As DragEventArgs) Handles PB11.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy   ' コピー可
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

End Class
