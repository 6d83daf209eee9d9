' Handles input on the perm form: picture boxes PB12 to PB16 take a dropped image file and pass
' their image and path to the Inpスタイル form, text fields react to Enter by trimming to 50
' characters and refreshing the candidate grid, and toolbar buttons switch the grid between
' browse, edit and delete modes. Most field handlers write the active field name into both
' obj.Text and inpかな.Obj.Text, so the shared candidate grid and the kana input form are told which
' field is current. Each picture box pairs with the label of the same number (PB12 with LB12), and
' that label holds the path of the box's image. Edit and delete mode are tracked only through
' button captions, so the grid handlers compare DGV編集.Text and DGV削除.Text against "編集"/"[編集]" and
' "削除"/"[削除]".
Partial Public Class inpパーマ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens Inpスタイル for this box: this form's name and the box name go into orgFrm and orgPB as
    ''' the origin, the current image goes into its PB, and TMPFile gets the path kept in LB12. READ
    ''' and SAVE are made visible before Show, so they are already set when the form appears.
    ''' </summary>
    Private Sub PB12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB12.Click

        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB12.Name
        Inpスタイル.PB.Image = PB12.Image
        Inpスタイル.TMPFile.Text = LB12.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
    End Sub

    ''' <summary>
    ''' Only the first entry of the dropped file list is used. LB12 is set after Image.FromFile
    ''' returns, so if loading throws (for example on a non-image file) the exception is caught and
    ''' both the box image and LB12 keep their previous values.
    ''' </summary>
    Private Sub PB12_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB12.DragDrop
        Dim path As String = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB12.Image = System.Drawing.Image.FromFile(path)
            LB12.Text = path
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Accepts only file-list drops and shows the copy cursor; any other data gets None, so
    ''' WinForms does not raise PB12_DragDrop for it and the cast to String() there only sees file
    ''' lists.
    ''' </summary>
    Private Sub PB12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB12.DragEnter

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' Same steps as PB12_Click, for PB13 and its path label LB13.
    ''' </summary>
    Private Sub PB13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB13.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB13.Name
        Inpスタイル.PB.Image = PB13.Image
        Inpスタイル.TMPFile.Text = LB13.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
    End Sub

    ''' <summary>
    ''' Same as PB12_DragDrop: the first dropped path is loaded into PB13 and written to LB13 only
    ''' after a successful load.
    ''' </summary>
    Private Sub PB13_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB13.DragDrop
        Dim path As String = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB13.Image = System.Drawing.Image.FromFile(path)
            LB13.Text = path
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same file-drop filter as PB12_DragEnter, for PB13.
    ''' </summary>
    Private Sub PB13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB13.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' PB14 repeats the PB12 click, drop and drag-enter handlers, paired with LB14.
    ''' </summary>
    Private Sub PB14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB14.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB14.Name
        Inpスタイル.PB.Image = PB14.Image
        Inpスタイル.TMPFile.Text = LB14.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
    End Sub

    Private Sub PB14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB14.DragDrop
        Dim path As String = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB14.Image = System.Drawing.Image.FromFile(path)
            LB14.Text = path
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PB14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB14.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' PB15 repeats the PB12 handlers, paired with LB15.
    ''' </summary>
    Private Sub PB15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB15.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB15.Name
        Inpスタイル.PB.Image = PB15.Image
        Inpスタイル.TMPFile.Text = LB15.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
    End Sub

    Private Sub PB15_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB15.DragDrop
        Dim path As String = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB15.Image = System.Drawing.Image.FromFile(path)
            LB15.Text = path
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PB15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB15.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' PB16 repeats the PB12 handlers, paired with LB16.
    ''' </summary>
    Private Sub PB16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB16.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB16.Name
        Inpスタイル.PB.Image = PB16.Image
        Inpスタイル.TMPFile.Text = LB16.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
    End Sub

    Private Sub PB16_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB16.DragDrop
        Dim path As String = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB16.Image = System.Drawing.Image.FromFile(path)
            LB16.Text = path
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PB16_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB16.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Cancels the entry: clears everything through データクリア_Click, which ignores its Nothing
    ''' arguments, then hides this form and the kana form rather than closing them, so both remain
    ''' available to be shown again.
    ''' </summary>
    Private Sub 中止_Click(sender As Object, e As EventArgs) Handles 中止.Click
        データクリア_Click(Nothing, Nothing)
        Me.Hide()
        Call inpかな.Hide()
        Call TextBoxBCWhite(Me)
    End Sub

    ''' <summary>
    ''' Resets the form: ClearTextBox and TextBoxBCWhite are run over the controls of Me, then the
    ''' named fields, all six picture boxes and their path labels are cleared one by one.
    ''' </summary>
    Private Sub データクリア_Click(sender As Object, e As EventArgs) Handles データクリア.Click
        ClearTextBox(Me)
        Call TextBoxBCWhite(Me)
        日付.Text = ""
        主担当.Text = ""
        S項目.Text = ""
        G項目.Text = ""

        PB11.Image = Nothing
        PB12.Image = Nothing
        PB13.Image = Nothing
        PB14.Image = Nothing
        PB15.Image = Nothing
        PB16.Image = Nothing

        ' The labels must be emptied along with the images because the PB Click handlers pass the
        ' label text to Inpスタイル as the file path.
        LB11.Text = ""
        LB12.Text = ""
        LB13.Text = ""
        LB14.Text = ""
        LB15.Text = ""
        LB16.Text = ""

        ' Refresh only repaints the grid; its rows are left as they are.
        DGV.Refresh()

    End Sub



    ''' <summary>
    ''' On Enter: trims the text, stores it as a candidate under category "薬液", shows the candidates
    ''' for this field in the grid, records 薬液1 as the active field in obj and inpかな, then moves
    ''' focus to the matching amount box 薬液量1. Other keys pass through untouched.
    ''' </summary>
    Private Sub 薬液1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 薬液1.KeyPress
        If e.KeyChar = vbCr Then
            ' Text is cut only when longer than 50 characters; a 60-character entry is saved and
            ' searched as its first 50, while exactly 50 stays unchanged.
            If Len(薬液1.Text) > 50 Then
                薬液1.Text = 薬液1.Text.Substring(0, 50)
            End If
            ' Saving comes before DGV候補表示, so the grid is built after the trimmed entry has been
            ' passed to 候補保存.
            Call 候補保存(薬液1.Text, "薬液", "", 0)
            Call DGV候補表示(Me.Name, "薬液1", 薬液1.Text)
            obj.Text = "薬液1"
            inpかな.Obj.Text = obj.Text
            薬液量1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' 薬液2 to 薬液8 repeat 薬液1_KeyPress step for step, each saving under "薬液" and moving focus to the
    ''' amount box with the same number.
    ''' </summary>
    Private Sub 薬液2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 薬液2.KeyPress
        If e.KeyChar = vbCr Then
            If Len(薬液2.Text) > 50 Then
                薬液2.Text = 薬液2.Text.Substring(0, 50)
            End If
            Call 候補保存(薬液2.Text, "薬液", "", 0)
            Call DGV候補表示(Me.Name, "薬液2", 薬液2.Text)
            obj.Text = "薬液2"
            inpかな.Obj.Text = obj.Text
            薬液量2.Focus()
        End If
    End Sub

    Private Sub 薬液3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 薬液3.KeyPress
        If e.KeyChar = vbCr Then
            If Len(薬液3.Text) > 50 Then
                薬液3.Text = 薬液3.Text.Substring(0, 50)
            End If
            Call 候補保存(薬液3.Text, "薬液", "", 0)
            Call DGV候補表示(Me.Name, "薬液3", 薬液3.Text)
            obj.Text = "薬液3"
            inpかな.Obj.Text = obj.Text
            薬液量3.Focus()
        End If
    End Sub

    Private Sub 薬液4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 薬液4.KeyPress
        If e.KeyChar = vbCr Then
            If Len(薬液4.Text) > 50 Then
                薬液4.Text = 薬液4.Text.Substring(0, 50)
            End If
            Call 候補保存(薬液4.Text, "薬液", "", 0)
            Call DGV候補表示(Me.Name, "薬液4", 薬液4.Text)
            obj.Text = "薬液4"
            inpかな.Obj.Text = obj.Text
            薬液量4.Focus()
        End If
    End Sub

    Private Sub 薬液5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 薬液5.KeyPress
        If e.KeyChar = vbCr Then
            If Len(薬液5.Text) > 50 Then
                薬液5.Text = 薬液5.Text.Substring(0, 50)
            End If
            Call 候補保存(薬液5.Text, "薬液", "", 0)
            Call DGV候補表示(Me.Name, "薬液5", 薬液5.Text)
            obj.Text = "薬液5"
            inpかな.Obj.Text = obj.Text
            薬液量5.Focus()
        End If
    End Sub

    Private Sub 薬液6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 薬液6.KeyPress
        If e.KeyChar = vbCr Then
            If Len(薬液6.Text) > 50 Then
                薬液6.Text = 薬液6.Text.Substring(0, 50)
            End If
            Call 候補保存(薬液6.Text, "薬液", "", 0)
            Call DGV候補表示(Me.Name, "薬液6", 薬液6.Text)
            obj.Text = "薬液6"
            inpかな.Obj.Text = obj.Text
            薬液量6.Focus()
        End If
    End Sub

    Private Sub 薬液7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 薬液7.KeyPress
        If e.KeyChar = vbCr Then
            If Len(薬液7.Text) > 50 Then
                薬液7.Text = 薬液7.Text.Substring(0, 50)
            End If
            Call 候補保存(薬液7.Text, "薬液", "", 0)
            Call DGV候補表示(Me.Name, "薬液7", 薬液7.Text)
            obj.Text = "薬液7"
            inpかな.Obj.Text = obj.Text
            薬液量7.Focus()
        End If
    End Sub

    Private Sub 薬液8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 薬液8.KeyPress
        If e.KeyChar = vbCr Then
            If Len(薬液8.Text) > 50 Then
                薬液8.Text = 薬液8.Text.Substring(0, 50)
            End If
            Call 候補保存(薬液8.Text, "薬液", "", 0)
            Call DGV候補表示(Me.Name, "薬液8", 薬液8.Text)
            obj.Text = "薬液8"
            inpかな.Obj.Text = obj.Text
            薬液量8.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the 薬液 fields, Enter here neither saves a candidate nor moves focus; it only trims to
    ''' 50 characters, shows candidates and sets the active field. Saving is done by パート1_LostFocus
    ''' when the field is left.
    ''' </summary>
    Private Sub パート1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles パート1.KeyPress
        If e.KeyChar = vbCr Then
            If Len(パート1.Text) > 50 Then
                パート1.Text = パート1.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "パート1", パート1.Text)
            obj.Text = "パート1"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    ''' <summary>
    ''' パート2 to パート6 repeat パート1_KeyPress for their own field name.
    ''' </summary>
    Private Sub パート2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles パート2.KeyPress
        If e.KeyChar = vbCr Then
            If Len(パート2.Text) > 50 Then
                パート2.Text = パート2.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "パート2", パート2.Text)
            obj.Text = "パート2"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    Private Sub パート3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles パート3.KeyPress
        If e.KeyChar = vbCr Then
            If Len(パート3.Text) > 50 Then
                パート3.Text = パート3.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "パート3", パート3.Text)
            obj.Text = "パート3"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    Private Sub パート4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles パート4.KeyPress
        If e.KeyChar = vbCr Then
            If Len(パート4.Text) > 50 Then
                パート4.Text = パート4.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "パート4", パート4.Text)
            obj.Text = "パート4"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    Private Sub パート5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles パート5.KeyPress
        If e.KeyChar = vbCr Then
            If Len(パート5.Text) > 50 Then
                パート5.Text = パート5.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "パート5", パート5.Text)
            obj.Text = "パート5"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    Private Sub パート6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles パート6.KeyPress
        If e.KeyChar = vbCr Then
            If Len(パート6.Text) > 50 Then
                パート6.Text = パート6.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "パート6", パート6.Text)
            obj.Text = "パート6"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    ''' <summary>
    ''' Passes the field text under "パート" each time focus leaves, even when it is empty or
    ''' unchanged, so any filtering is left to 候補保存. Text left without pressing Enter arrives
    ''' untrimmed, since only the KeyPress handler cuts it to 50 characters.
    ''' </summary>
    Private Sub パート1_LostFocus(sender As Object, e As EventArgs) Handles パート1.LostFocus
        Call 候補保存(パート1.Text, "パート", "", 0)
    End Sub
    Private Sub パート2_LostFocus(sender As Object, e As EventArgs) Handles パート2.LostFocus
        Call 候補保存(パート2.Text, "パート", "", 0)
    End Sub
    Private Sub パート3_LostFocus(sender As Object, e As EventArgs) Handles パート3.LostFocus
        Call 候補保存(パート3.Text, "パート", "", 0)
    End Sub
    Private Sub パート4_LostFocus(sender As Object, e As EventArgs) Handles パート4.LostFocus
        Call 候補保存(パート4.Text, "パート", "", 0)
    End Sub
    Private Sub パート5_LostFocus(sender As Object, e As EventArgs) Handles パート5.LostFocus
        Call 候補保存(パート5.Text, "パート", "", 0)
    End Sub
    Private Sub パート6_LostFocus(sender As Object, e As EventArgs) Handles パート6.LostFocus
        Call 候補保存(パート6.Text, "パート", "", 0)
    End Sub

    ''' <summary>
    ''' Same steps as the パート handlers; here obj and inpかな are set before DGV候補表示 is called, while
    ''' 施術2 to 施術6 call it first.
    ''' </summary>
    Private Sub 施術1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 施術1.KeyPress
        If e.KeyChar = vbCr Then
            If Len(施術1.Text) > 50 Then
                施術1.Text = 施術1.Text.Substring(0, 50)
            End If
            obj.Text = "施術1"
            inpかな.Obj.Text = obj.Text
            Call DGV候補表示(Me.Name, "施術1", 施術1.Text)
        End If
    End Sub

    Private Sub 施術2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 施術2.KeyPress
        If e.KeyChar = vbCr Then
            If Len(施術2.Text) > 50 Then
                施術2.Text = 施術2.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "施術2", 施術2.Text)
            obj.Text = "施術2"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    Private Sub 施術3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 施術3.KeyPress
        If e.KeyChar = vbCr Then
            If Len(施術3.Text) > 50 Then
                施術3.Text = 施術3.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "施術3", 施術3.Text)
            obj.Text = "施術3"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    Private Sub 施術4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 施術4.KeyPress
        If e.KeyChar = vbCr Then
            If Len(施術4.Text) > 50 Then
                施術4.Text = 施術4.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "施術4", 施術4.Text)
            obj.Text = "施術4"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    Private Sub 施術5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 施術5.KeyPress
        If e.KeyChar = vbCr Then
            If Len(施術5.Text) > 50 Then
                施術5.Text = 施術5.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "施術5", 施術5.Text)
            obj.Text = "施術5"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    Private Sub 施術6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 施術6.KeyPress
        If e.KeyChar = vbCr Then
            If Len(施術6.Text) > 50 Then
                施術6.Text = 施術6.Text.Substring(0, 50)
            End If
            Call DGV候補表示(Me.Name, "施術6", 施術6.Text)
            obj.Text = "施術6"
            inpかな.Obj.Text = obj.Text
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the パート LostFocus handlers, with category "施術"; each of 施術1 to 施術6 saves its
    ''' own text.
    ''' </summary>
    Private Sub 施術1_LostFocus(sender As Object, e As EventArgs) Handles 施術1.LostFocus
        Call 候補保存(施術1.Text, "施術", "", 0)
    End Sub

    Private Sub 施術2_LostFocus(sender As Object, e As EventArgs) Handles 施術2.LostFocus
        Call 候補保存(施術2.Text, "施術", "", 0)
    End Sub
    Private Sub 施術3_LostFocus(sender As Object, e As EventArgs) Handles 施術3.LostFocus
        Call 候補保存(施術3.Text, "施術", "", 0)
    End Sub
    Private Sub 施術4_LostFocus(sender As Object, e As EventArgs) Handles 施術4.LostFocus
        Call 候補保存(施術4.Text, "施術", "", 0)
    End Sub
    Private Sub 施術5_LostFocus(sender As Object, e As EventArgs) Handles 施術5.LostFocus
        Call 候補保存(施術5.Text, "施術", "", 0)
    End Sub
    Private Sub 施術6_LostFocus(sender As Object, e As EventArgs) Handles 施術6.LostFocus
        Call 候補保存(施術6.Text, "施術", "", 0)
    End Sub

    ''' <summary>
    ''' Besides marking the field and showing candidates, tells the kana form which form is active
    ''' and places it level with this form's top and 10 pixels right of its right edge; with Left
    ''' 100 and Width 800 it goes to Left 910. The kana form is not shown here; a click on an
    ''' unfocused box also raises タイム_GotFocus, which shows it.
    ''' </summary>
    Private Sub タイム_Click(sender As Object, e As EventArgs) Handles タイム.Click
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        Call DGV候補表示(Me.Name, "タイム", タイム.Text)
        obj.Text = "タイム"
        inpかな.Obj.Text = "タイム"
        inpかな.Frm.Text = Me.Name
        inpかな.Obj.Text = obj.Text
        inpかな.Top = Me.Top
        inpかな.Left = Me.Left + Me.Width + 10
    End Sub

    ''' <summary>
    ''' Entering the field by tab or by Button2 lands here, so the grid and kana form are prepared
    ''' whichever way focus arrives.
    ''' </summary>
    Private Sub タイム_GotFocus(sender As Object, e As EventArgs) Handles タイム.GotFocus
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        Call DGV候補表示(Me.Name, "タイム", タイム.Text)
        obj.Text = "タイム"
        inpかな.Obj.Text = "タイム"
        Call InpかなShow(Me)
    End Sub

    ''' <summary>
    ''' Enter saves the time under "タイム" before refreshing the grid, then moves on to メモ. No
    ''' 50-character trim is applied, and inpかな.Obj is not updated here because タイム_GotFocus has
    ''' already set it while the field held focus.
    ''' </summary>
    Private Sub タイム_KeyPress(sender As Object, e As KeyPressEventArgs) Handles タイム.KeyPress
        If e.KeyChar = vbCr Then
            Call 候補保存(タイム.Text, "タイム", "", 0)
            Call DGV候補表示(Me.Name, "タイム", タイム.Text)
            Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
            obj.Text = "タイム"
            メモ.Focus()
        End If
    End Sub

    ''' <summary>
    ''' メモ is never passed to 候補保存 in these handlers; click, focus and Enter only show candidates
    ''' and mark メモ as the active field.
    ''' </summary>
    Private Sub メモ_Click(sender As Object, e As EventArgs) Handles メモ.Click
        Call DGV候補表示(Me.Name, "メモ", メモ.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        inpかな.Obj.Text = "メモ"
        obj.Text = "メモ"
    End Sub


    ''' <summary>
    ''' Same as メモ_Click, plus InpかなShow so the kana form appears when focus enters the field.
    ''' </summary>
    Private Sub メモ_GotFocus(sender As Object, e As EventArgs) Handles メモ.GotFocus
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        Call DGV候補表示(Me.Name, "メモ", メモ.Text)
        inpかな.Obj.Text = "メモ"
        obj.Text = "メモ"
        Call InpかなShow(Me)
    End Sub

    ''' <summary>
    ''' Enter does not move focus out of メモ, unlike the other fields; it only refreshes the grid and
    ''' active-field markers.
    ''' </summary>
    Private Sub メモ_KeyPress(sender As Object, e As KeyPressEventArgs) Handles メモ.KeyPress
        If e.KeyChar = vbCr Then
            inpかな.Obj.Text = "メモ"
            obj.Text = "メモ"
            Call DGV候補表示(Me.Name, "メモ", メモ.Text)
            Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        End If
    End Sub

    ''' <summary>
    ''' Jumps to the first パート field, starting the part and treatment block.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        パート1.Focus()
    End Sub

    ''' <summary>
    ''' Moving focus to タイム raises タイム_GotFocus, which fills the grid and shows the kana form.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        タイム.Focus()
    End Sub


    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripLabel16_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Does nothing on an empty grid. Otherwise the grid's column count decides whether 項目, 会計金額
    ''' and their labels show, then the button caption chooses whether to enter or leave edit mode.
    ''' </summary>
    Private Sub DGV編集_Click(sender As Object, e As EventArgs) Handles DGV編集.Click

        If DGV.Rows.Count < 1 Then Return
        ' A grid with one column or fewer hides 項目, 会計金額 and Label32/Label34; two or more shows
        ' them.
        If DGV.ColumnCount <= 1 Then
            Label34.Visible = False
            Label32.Visible = False
            項目.Visible = False
            会計金額.Visible = False
        Else
            Label34.Visible = True
            Label32.Visible = True
            項目.Visible = True
            会計金額.Visible = True
        End If
        Dim s As String

        s = DGV編集.Text

        Select Case s
            Case "編集"


                ' When the active field is 主担当, set担当者 is opened instead and the caption stays
                ' "編集", so edit mode is never entered for that field.
                If obj.Text = "主担当" Then
                    set担当者.Show()
                Else

                    ' The bracketed caption marks edit mode; the next click takes the "[編集]"
                    ' branch. Delete is hidden, save and cancel are shown, and the grid shrinks to
                    ' 474.
                    DGV編集.Text = "[編集]"
                    DGV削除.Visible = False
                    DGV.Height = 474
                    DGV編集.Visible = True
                    ToolStripLabel4.Visible = True
                    DGV保存.Visible = True
                    ToolStripLabel3.Visible = True
                    DGV中止.Visible = True

                End If

            ' Leaves edit mode without saving: closes set担当者, restores the delete button, hides
            ' save and cancel, and sets the grid height to 514.
            Case "[編集]"


                set担当者.Close()
                DGV編集.Text = "編集"
                DGV削除.Visible = True
                DGV.Height = 514
                DGV編集.Visible = True
                ToolStripLabel4.Visible = True
                DGV保存.Visible = False
                ToolStripLabel3.Visible = False
                DGV中止.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Toggles delete mode by caption, also returning at once on an empty grid. The grid height and
    ''' ToolStripLabel5 are not touched in either branch.
    ''' </summary>
    Private Sub DGV削除_Click(sender As Object, e As EventArgs) Handles DGV削除.Click
        If DGV.Rows.Count < 1 Then Return
        Dim s As String

        s = DGV削除.Text

        Select Case s
            Case "削除"
                ' In delete mode only the delete button remains; edit, save and cancel and their
                ' separator labels are hidden.
                DGV削除.Text = "[削除]"
                DGV編集.Visible = False
                ToolStripLabel4.Visible = False
                DGV保存.Visible = False
                ToolStripLabel3.Visible = False
                DGV中止.Visible = False
            Case "[削除]"

                ' Leaving delete mode brings back edit but keeps save and cancel hidden, matching
                ' browse mode.
                DGV削除.Text = "削除"
                DGV編集.Visible = True
                ToolStripLabel4.Visible = True
                DGV保存.Visible = False
                ToolStripLabel3.Visible = False
                DGV中止.Visible = False
        End Select

    End Sub
    ''' <summary>
    ''' Shows all seven grid toolbar items at once, including ToolStripLabel5 and the save and
    ''' cancel buttons; the click handlers never show all of them together.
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
    ''' Hides the same seven toolbar items, leaving no grid actions available.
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
    ''' <summary>
    ''' Passes "inpパーマ" to 候補修正, puts the caption back to "編集", and reloads the list for 技術 or スタイル
    ''' depending on frm候補.Obj.Text; any other value leaves the grid as 候補修正 left it. Toolbar
    ''' visibility is not reset here, so save and cancel stay shown until another handler changes
    ''' them.
    ''' </summary>
    Private Sub DGV保存_Click(sender As Object, e As EventArgs) Handles DGV保存.Click
        候補修正("inpパーマ")
        DGV編集.Text = "編集"
        If frm候補.Obj.Text = "技術" Then DGV候補表示(Me.Name, "技術", 技術.Text)
        If frm候補.Obj.Text = "スタイル" Then DGV候補表示(Me.Name, "スタイル", スタイル.Text)

        DGV.Height = 517
    End Sub

    ''' <summary>
    ''' Leaves edit mode without calling 候補修正: restores the browse toolbar (delete and edit shown,
    ''' save and cancel hidden) and sets the grid height to 517.
    ''' </summary>
    Private Sub DGV中止_Click(sender As Object, e As EventArgs) Handles DGV中止.Click
        DGV.Height = 517
        DGV削除.Visible = True
        ToolStripLabel5.Visible = True
        DGV編集.Visible = True
        ToolStripLabel4.Visible = True
        DGV保存.Visible = False
        ToolStripLabel3.Visible = False
        DGV中止.Visible = False

        ' Resetting the caption means the next DGV編集 click takes the "編集" branch and enters edit
        ' mode again.
        DGV編集.Text = "編集"
    End Sub
End Class
