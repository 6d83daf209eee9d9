' Saves or discards the color entry typed into this form, and drives its candidate-list input. On
' save, the trimmed field values go into slot 1 of the Dataカラー form's control arrays. Its three
' register item/amount pairs then go to レジ金額登録, レジ表示 runs with the customer number, and カラーデータ保存
' writes the record. Each non-empty field is then stored as a candidate for its category, and the
' form is reset. The focus, key and text handlers keep frm候補 and obj pointed at the active field,
' so typing or Enter refreshes the candidate grid for that field.
Imports Carte.Module1

Partial Public Class inpカラー
    Inherits System.Windows.Forms.Form

#Region "保存・データｸﾘｱ"
    Private Sub 保存_Click(sender As Object, e As EventArgs) Handles 保存.Click
        Me.Cursor = Cursors.WaitCursor

        保存.Enabled = False

        dataForm_Enabled_False()

        ' For a new entry ("記入"), the pictures and the rows move down one. An edit ("修正") only
        ' saves the pictures. Any other flag value saves no pictures.
        Select Case 修正フラグ.Text
            Case "記入"
                Call IncClrPic()
                Call SaveInpClrPB()
                Call IncClrData()
            Case "修正"
                Call SaveInpClrPB()
        End Select

        ' Only the two known flag values copy the labels and pictures into Dataカラー. With any other
        ' value, the text fields below are still copied and saved, but the pictures and labels
        ' there are left as they were.
        If 修正フラグ.Text = "記入" Or 修正フラグ.Text = "修正" Then

            Dataカラー.LB11.Text = LB11.Text
            Dataカラー.LB12.Text = LB12.Text
            Dataカラー.LB13.Text = LB13.Text
            Dataカラー.LB14.Text = LB14.Text
            Dataカラー.LB15.Text = LB15.Text
            Dataカラー.LB16.Text = LB16.Text

            Dataカラー.PB1(1).Image = PB11.Image
            Dataカラー.PB2(1).Image = PB12.Image
            Dataカラー.PB3(1).Image = PB13.Image
            Dataカラー.PB4(1).Image = PB14.Image
            Dataカラー.PB5(1).Image = PB15.Image
            Dataカラー.PB6(1).Image = PB16.Image
        End If

        ' Takes only the date part of the picker's value, so any time of day is dropped before the
        ' value becomes the slot's text.
        Dataカラー.C日付(1).Text = 日付.Value.Date
        ' Trim removes leading and trailing spaces, so the saved values never start or end with
        ' blanks. The candidate calls further down still use the untrimmed control text.
        Dataカラー.C担当1(1).Text = Trim(担当1.Text)
        Dataカラー.スタイル(1).Text = Trim(スタイル.Text)
        Dataカラー.C技術1(1).Text = Trim(C技術1.Text)
        Dataカラー.C技術2(1).Text = Trim(C技術2.Text)
        Dataカラー.C薬液1(1).Text = Trim(C薬液1.Text)
        Dataカラー.C薬液2(1).Text = Trim(C薬液2.Text)
        Dataカラー.C薬液3(1).Text = Trim(C薬液3.Text)
        Dataカラー.C薬液4(1).Text = Trim(C薬液4.Text)
        Dataカラー.C薬液5(1).Text = Trim(C薬液5.Text)
        Dataカラー.C薬液6(1).Text = Trim(C薬液6.Text)
        Dataカラー.C薬液7(1).Text = Trim(C薬液7.Text)
        Dataカラー.C薬液8(1).Text = Trim(C薬液8.Text)
        Dataカラー.C薬液量1(1).Text = Trim(薬液量1.Text)
        Dataカラー.C薬液量2(1).Text = Trim(薬液量2.Text)
        Dataカラー.C薬液量3(1).Text = Trim(薬液量3.Text)
        Dataカラー.C薬液量4(1).Text = Trim(薬液量4.Text)
        Dataカラー.C薬液量5(1).Text = Trim(薬液量5.Text)
        Dataカラー.C薬液量6(1).Text = Trim(薬液量6.Text)
        Dataカラー.C薬液量7(1).Text = Trim(薬液量7.Text)
        Dataカラー.C薬液量8(1).Text = Trim(薬液量8.Text)
        Dataカラー.タイム1(1).Text = Trim(タイム1.Text)
        Dataカラー.タイム2(1).Text = Trim(タイム2.Text)
        Dataカラー.S項目(1).Text = Trim(レジ項目.Text)
        Dataカラー.G項目1(1).Text = Trim(レジ項目1.Text)
        Dataカラー.G項目2(1).Text = Trim(レジ項目2.Text)
        Dataカラー.S金額(1).Text = Trim(金額.Text)
        Dataカラー.金額1(1).Text = Trim(金額1.Text)
        Dataカラー.金額2(1).Text = Trim(金額2.Text)
        Dataカラー.メモ(1).Text = Trim(メモ.Text)

        ' Val reads only the leading number of the text. For example, "2500" gives 2500 but
        ' "2,500" gives 2, because Val stops at the comma. Each of the three item/amount pairs is
        ' passed with the same date and staff value.
        Call レジ金額登録(Dataカラー.C日付(1).Text, Val(Dataカラー.S項目(1).Text), Val(Dataカラー.S金額(1).Text), Dataカラー.C担当1(1).Text)
        Call レジ金額登録(Dataカラー.C日付(1).Text, Val(Dataカラー.G項目1(1).Text), Val(Dataカラー.金額1(1).Text), Dataカラー.C担当1(1).Text)
        Call レジ金額登録(Dataカラー.C日付(1).Text, Val(Dataカラー.G項目2(1).Text), Val(Dataカラー.金額2(1).Text), Dataカラー.C担当1(1).Text)

        ' Str puts a leading space in front of a positive number, and Trim removes it. For
        ' example, a customer No "0123" becomes 123 through Val, then " 123" through Str, then
        ' "123" after Trim.
        Call レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), CStr(0))

        Call カラーデータ保存()
        ' The form is hidden before the candidate saving. DoEvents lets the hide be processed
        ' first, so the window disappears while the remaining work runs.
        Me.Hide()
        Call My.Application.DoEvents()

        ' Each non-empty field is saved as a candidate under its category, and frm候補.Obj is set to
        ' that category before every call. Length is checked on the raw text, so a field holding
        ' only spaces still counts.
        If Len(スタイル.Text) <> 0 Then
            frm候補.Obj.Text = "スタイル"
            Call 候補保存(スタイル.Text, "スタイル", レジ項目.Text, Val(金額.Text))
        End If
        If Len(C技術1.Text) <> 0 Then
            frm候補.Obj.Text = "C技術"
            Call 候補保存(C技術1.Text, "C技術", レジ項目1.Text, Val(金額1.Text))
        End If
        If Len(C技術2.Text) <> 0 Then
            frm候補.Obj.Text = "C技術"
            Call 候補保存(C技術2.Text, "C技術", レジ項目2.Text, Val(金額2.Text))
        End If

        ' Chemical, memo and time candidates carry no register item and a zero amount. Only the
        ' style and the two techniques pass their item and amount along.
        If Len(C薬液1.Text) <> 0 Then
            frm候補.Obj.Text = "C薬液"
            Call 候補保存(C薬液1.Text, "C薬液", "", 0)
        End If
        If Len(C薬液2.Text) <> 0 Then
            frm候補.Obj.Text = "C薬液"
            Call 候補保存(C薬液2.Text, "C薬液", "", 0)
        End If
        If Len(C薬液3.Text) <> 0 Then
            frm候補.Obj.Text = "C薬液"
            Call 候補保存(C薬液3.Text, "C薬液", "", 0)
        End If
        If Len(C薬液4.Text) <> 0 Then
            frm候補.Obj.Text = "C薬液"
            Call 候補保存(C薬液4.Text, "C薬液", "", 0)
        End If
        If Len(C薬液5.Text) <> 0 Then
            frm候補.Obj.Text = "C薬液"
            Call 候補保存(C薬液5.Text, "C薬液", "", 0)
        End If
        If Len(C薬液6.Text) <> 0 Then
            frm候補.Obj.Text = "C薬液"
            Call 候補保存(C薬液6.Text, "C薬液", "", 0)
        End If
        If Len(C薬液7.Text) <> 0 Then
            frm候補.Obj.Text = "C薬液"
            Call 候補保存(C薬液7.Text, "C薬液", "", 0)
        End If
        If Len(C薬液8.Text) <> 0 Then
            frm候補.Obj.Text = "C薬液"
            Call 候補保存(C薬液8.Text, "C薬液", "", 0)
        End If

        If Len(メモ.Text) <> 0 Then
            frm候補.Obj.Text = "メモ"
            Call 候補保存(メモ.Text, "メモ", "", 0)
        End If
        If Len(タイム1.Text) <> 0 Then
            frm候補.Obj.Text = "タイム"
            Call 候補保存(タイム1.Text, "タイム", "", 0)
        End If
        If Len(タイム2.Text) <> 0 Then
            frm候補.Obj.Text = "タイム"
            Call 候補保存(タイム2.Text, "タイム", "", 0)
        End If

        ' Hands the style, its register item and its amount over to the inpパーマ form.
        inpパーマ.スタイル.Text = スタイル.Text
        inpパーマ.S項目.Text = レジ項目.Text
        inpパーマ.S金額.Text = 金額.Text

        Me.Cursor = Cursors.Default

        ' Resets the form for the next entry. Backgrounds go back to white, the inputs are cleared
        ' through the clear handler (called with Nothing arguments), and the controls disabled at
        ' the start are re-enabled.
        Me.Hide()
        Call M_Functions.TextBoxBCWhite(Me)
        Call データクリア_Click(Nothing, Nothing)
        Call dataForm_Enabled_True()
        保存.Enabled = True
        inpかな.Hide()
    End Sub

    Private Sub 中止_Click(sender As Object, e As EventArgs) Handles 中止.Click
        ' Cancels without saving anything. It clears the inputs and restores the colors in the
        ' same way as the end of a save, then hides this form and the kana window.
        Call データクリア_Click(Nothing, Nothing)
        Call M_Functions.TextBoxBCWhite(Me)
        Me.Hide()
        inpかな.Hide()
    End Sub
#End Region

#Region "KeyPress"
    ''' <summary>
    ''' On Enter, text longer than 50 characters is cut to its first 50 (a 60-character entry keeps
    ''' characters 1 to 50). The text is then stored as a C薬液 candidate and the grid is refreshed
    ''' for this field. Unlike the category name passed to 候補保存, obj gets the field name.
    ''' </summary>
    Private Sub 薬液1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles C薬液1.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If Len(C薬液1.Text) > 50 Then C薬液1.Text = C薬液1.Text.Substring(0, 50)
            Call 候補保存(C薬液1.Text, "C薬液", "", 0)
            Call DGV候補表示(Me.Name, "C薬液1", C薬液1.Text)
            obj.Text = "C薬液1"
        End If
    End Sub

    Private Sub 薬液2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles C薬液2.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If Len(C薬液2.Text) > 50 Then C薬液2.Text = C薬液2.Text.Substring(0, 50)
            Call 候補保存(C薬液2.Text, "C薬液", "", 0)
            Call DGV候補表示(Me.Name, "C薬液2", C薬液2.Text)
            obj.Text = "C薬液2"
        End If
    End Sub

    Private Sub 薬液3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles C薬液3.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If Len(C薬液3.Text) > 50 Then C薬液3.Text = C薬液3.Text.Substring(0, 50)
            Call 候補保存(C薬液3.Text, "C薬液", "", 0)
            Call DGV候補表示(Me.Name, "C薬液3", C薬液3.Text)
            obj.Text = "C薬液3"
        End If
    End Sub

    Private Sub 薬液4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles C薬液4.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If Len(C薬液4.Text) > 50 Then C薬液4.Text = C薬液4.Text.Substring(0, 50)
            Call 候補保存(C薬液4.Text, "C薬液", "", 0)
            Call DGV候補表示(Me.Name, "C薬液4", C薬液4.Text)
            obj.Text = "C薬液4"
        End If
    End Sub

    Private Sub 薬液5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles C薬液5.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If Len(C薬液5.Text) > 50 Then C薬液5.Text = C薬液5.Text.Substring(0, 50)
            Call 候補保存(C薬液5.Text, "C薬液", "", 0)
            Call DGV候補表示(Me.Name, "C薬液5", C薬液5.Text)
            obj.Text = "C薬液5"
        End If
    End Sub

    Private Sub 薬液6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles C薬液6.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If Len(C薬液6.Text) > 50 Then C薬液6.Text = C薬液6.Text.Substring(0, 50)
            Call 候補保存(C薬液6.Text, "C薬液", "", 0)
            Call DGV候補表示(Me.Name, "C薬液6", C薬液6.Text)
            obj.Text = "C薬液6"
        End If
    End Sub

    Private Sub 薬液7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles C薬液7.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If Len(C薬液7.Text) > 50 Then C薬液7.Text = C薬液7.Text.Substring(0, 50)
            Call 候補保存(C薬液7.Text, "C薬液", "", 0)
            Call DGV候補表示(Me.Name, "C薬液7", C薬液7.Text)
            obj.Text = "C薬液7"
        End If
    End Sub

    Private Sub 薬液8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles C薬液8.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If Len(C薬液8.Text) > 50 Then C薬液8.Text = C薬液8.Text.Substring(0, 50)
            Call 候補保存(C薬液8.Text, "C薬液", "", 0)
            Call DGV候補表示(Me.Name, "C薬液8", C薬液8.Text)
            obj.Text = "C薬液8"
        End If
    End Sub

    ''' <summary>
    ''' On focus, the field is highlighted and the candidate grid is shown for it. The field takes
    ''' focus back if it lost it, and the kana input window opens.
    ''' </summary>
    Private Sub タイム1_GotFocus(sender As Object, e As EventArgs) Handles タイム1.GotFocus
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        Call DGV候補表示(Me.Name, "タイム1", タイム1.Text)
        If タイム1.Focused = False Then タイム1.Focus()
        Call InpかなShow(Me)
    End Sub

    ''' <summary>
    ''' Unlike the chemical fields, the time text is not cut to 50 characters. The grid is refreshed
    ''' before the candidate is saved, and obj gets the category name "タイム" rather than the field
    ''' name.
    ''' </summary>
    Private Sub タイム_KeyPress(sender As Object, e As KeyPressEventArgs) Handles タイム1.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            Call DGV候補表示(Me.Name, "タイム1", タイム1.Text)
            Call 候補保存(タイム1.Text, "タイム", "", 0)
            obj.Text = "タイム"
        End If
    End Sub

    Private Sub タイム1_LostFocus(sender As Object, e As EventArgs) Handles タイム1.LostFocus
    End Sub

    ''' <summary>
    ''' Refreshes the candidate grid on every edit. It also records this form and this field in
    ''' frm候補 so the candidate window knows where the text belongs.
    ''' </summary>
    Private Sub タイム1_TextChanged(sender As Object, e As EventArgs) Handles タイム1.TextChanged
        Call DGV候補表示(Me.Name, "タイム1", タイム1.Text)
        frm候補.Frm.Text = Me.Name
        frm候補.Obj.Text = "タイム1"
    End Sub

    Private Sub タイム2_LostFocus(sender As Object, e As EventArgs) Handles タイム2.LostFocus
    End Sub

    Private Sub タイム2_GotFocus(sender As Object, e As EventArgs) Handles タイム2.GotFocus
        Call DGV候補表示(Me.Name, "タイム2", タイム2.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        If タイム2.Focused = False Then タイム2.Focus()
        Call InpかなShow(Me)
    End Sub

    Private Sub タイム2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles タイム2.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            Call DGV候補表示(Me.Name, "タイム2", タイム2.Text)
            Call 候補保存(タイム2.Text, "タイム", "", 0)
            obj.Text = "タイム"
        End If
    End Sub

    ''' <summary>
    ''' Unlike タイム1, this refreshes the highlight and obj through SetOBJtextandTextBoxBcIvory on
    ''' every edit, instead of writing to frm候補 directly.
    ''' </summary>
    Private Sub タイム2_TextChanged(sender As Object, e As EventArgs) Handles タイム2.TextChanged
        Call DGV候補表示(Me.Name, "タイム2", タイム2.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
    End Sub

    ''' <summary>
    ''' The memo shares the chemical fields' focus pattern: grid, highlight, obj and kana window.
    ''' </summary>
    Private Sub メモ_GotFocus(sender As Object, e As EventArgs) Handles メモ.GotFocus
        Call DGV候補表示(Me.Name, "メモ", メモ.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "メモ"
        Call InpかなShow(Me)
    End Sub

    ''' <summary>
    ''' The memo is not cut to 50 characters on Enter. It is only cut later if the save path or a
    ''' caller limits it.
    ''' </summary>
    Private Sub メモ_KeyPress(sender As Object, e As KeyPressEventArgs) Handles メモ.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            Call DGV候補表示(Me.Name, "メモ", メモ.Text)
            Call 候補保存(メモ.Text, "メモ", "", 0)
            obj.Text = "メモ"
        End If
    End Sub

    Private Sub 技術_TextChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Each chemical field on focus shows the grid filtered by its current text, highlights itself,
    ''' records its own name in obj and opens the kana window.
    ''' </summary>
    Private Sub 薬液1_GotFocus(sender As Object, e As EventArgs) Handles C薬液1.GotFocus
        Call DGV候補表示(Me.Name, "C薬液1", C薬液1.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C薬液1"
        Call InpかなShow(Me)
    End Sub

    Private Sub 薬液2_GotFocus(sender As Object, e As EventArgs) Handles C薬液2.GotFocus
        Call DGV候補表示(Me.Name, "C薬液2", C薬液2.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C薬液2"
        Call InpかなShow(Me)
    End Sub

    Private Sub 薬液3_GotFocus(sender As Object, e As EventArgs) Handles C薬液3.GotFocus
        Call DGV候補表示(Me.Name, "C薬液3", C薬液3.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C薬液3"
        Call InpかなShow(Me)
    End Sub

    Private Sub 薬液4_GotFocus(sender As Object, e As EventArgs) Handles C薬液4.GotFocus
        Call DGV候補表示(Me.Name, "C薬液4", C薬液4.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C薬液4"
        Call InpかなShow(Me)
    End Sub

    Private Sub 薬液5_GotFocus(sender As Object, e As EventArgs) Handles C薬液5.GotFocus
        Call DGV候補表示(Me.Name, "C薬液5", C薬液5.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C薬液5"
        Call InpかなShow(Me)
    End Sub

    Private Sub 薬液6_GotFocus(sender As Object, e As EventArgs) Handles C薬液6.GotFocus
        Call DGV候補表示(Me.Name, "C薬液6", C薬液6.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C薬液6"
        Call InpかなShow(Me)
    End Sub

    Private Sub 薬液7_GotFocus(sender As Object, e As EventArgs) Handles C薬液7.GotFocus
        Call DGV候補表示(Me.Name, "C薬液7", C薬液7.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C薬液7"
        Call InpかなShow(Me)
    End Sub

    Private Sub 薬液8_GotFocus(sender As Object, e As EventArgs) Handles C薬液8.GotFocus
        Call DGV候補表示(Me.Name, "C薬液8", C薬液8.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        obj.Text = "C薬液8"
        Call InpかなShow(Me)
    End Sub

    Private Sub 技術_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = Chr(Keys.Enter) Then
            Call DGV候補表示(Me.Name, "C技術1", C技術1.Text)
            obj.Text = "C技術1"
        End If
    End Sub

    ''' <summary>
    ''' Moves focus to the time field, which runs its GotFocus handler and so shows its candidates
    ''' and the kana window.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call タイム1.Focus()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Call タイム2.Focus()
    End Sub

    ''' <summary>
    ''' Style is cut to 50 characters on Enter and its grid is refreshed. It is not saved as a
    ''' candidate here; that only happens in the save handler.
    ''' </summary>
    Private Sub スタイル_KeyPress(sender As Object, e As KeyPressEventArgs) Handles スタイル.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            If Len(スタイル.Text) > 50 Then スタイル.Text = スタイル.Text.Substring(0, 50)
            Call DGV候補表示(Me.Name, "スタイル", スタイル.Text)
            obj.Text = "スタイル"
        End If
    End Sub

    Private Sub スタイル_GotFocus(sender As Object, e As EventArgs) Handles スタイル.GotFocus
        Call DGV候補表示(Me.Name, "スタイル", スタイル.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        Call InpかなShow(Me)
    End Sub

    Private Sub スタイル_LostFocus(sender As Object, e As EventArgs) Handles スタイル.LostFocus
    End Sub

    ''' <summary>
    ''' Keeps the style candidate grid filtered to the current text while typing.
    ''' </summary>
    Private Sub スタイル_TextChanged(sender As Object, e As EventArgs) Handles スタイル.TextChanged
        Call DGV候補表示(Me.Name, "スタイル", スタイル.Text)
    End Sub
#End Region

End Class
