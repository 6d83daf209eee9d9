' Handles input events for a form with eight 薬液量 amount boxes, six picture boxes, a grid and a
' text box named obj. Each 薬液量 box filters its own text on every change, and Enter in 薬液量8 or 金額2
' moves focus to a set next field. Each picture box PB11–PB16 is paired with a label LB11–LB16
' holding the path of the image dropped on it; clicking a box hands its image, that path, the box
' name and this form's name to the Inpスタイル form, and two buttons rotate all six images a quarter
' turn. The text of obj is shared state: Obj_TextChanged copies it to frm候補 and inpかな and shows or
' hides DGV編集 and DGV削除, and leaving a grid cell moves focus to the control whose Name equals it.
Partial Public Class inpカラー
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Enter arrives as a carriage-return KeyChar, so only that key calls TextBoxBCWhite and jumps
   ''' to タイム2. e.Handled is not set, so the key still reaches the box, and every other key passes
   ''' through untouched.
   ''' </summary>
   Private Sub 薬液量8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 薬液量8.KeyPress
      If e.KeyChar = vbCr Then
         TextBoxBCWhite(Me)
         タイム2.Focus()
      End If
   End Sub

   ''' <summary>
   ''' One handler serves the LostFocus event of all eight 薬液量 boxes, so leaving any of them makes
   ''' the same TextBoxBCWhite call.
   ''' </summary>
   Private Sub 薬液量_LostFocus(sender As Object, e As EventArgs) _
              Handles 薬液量1.LostFocus, 薬液量2.LostFocus, 薬液量3.LostFocus, 薬液量4.LostFocus, 薬液量5.LostFocus, 薬液量6.LostFocus, 薬液量7.LostFocus, 薬液量8.LostFocus
      TextBoxBCWhite(Me)
   End Sub

   ''' <summary>
   ''' Text made only of digits and at most one "." is left as typed, so a point or an empty box can
   ''' be entered. Anything else is replaced by Val's result, with the caret put at the end.
   ''' Writing Val's result back raises TextChanged once more. The second pass yields the same text,
   ''' so it stops there. Val reads up to the first non-numeric character and uses "." as the
   ''' decimal point: "1.5g" becomes "1.5", and "abc" becomes "0".
   ''' </summary>
   Private Sub 薬液量1_TextChanged(sender As Object, e As EventArgs) Handles 薬液量1.TextChanged
      Dim knsu1 As String = 薬液量1.Text
      ' The first pattern matches any character other than a digit or ".", and the second matches
      ' two or more points. For "1.2.3", Val stops at the second point and the box becomes "1.2".
      ' A lone "-" fails the first pattern and Val turns it into "0", so a minus sign cannot be
      ' typed.
      If knsu1 Like "*[!0-9.]*" OrElse knsu1 Like "*.*.*" Then
         薬液量1.Text = Val(薬液量1.Text)
         薬液量1.SelectionStart = 薬液量1.Text.Length
      End If
   End Sub

   ''' <summary>
   ''' Same rule as 薬液量1, and so are the next six handlers. The eight copies are separate, so a
   ''' change to the rule has to be made in each one.
   ''' </summary>
   Private Sub 薬液量2_TextChanged(sender As Object, e As EventArgs) Handles 薬液量2.TextChanged
      Dim knsu2 As String = 薬液量2.Text
      If knsu2 Like "*[!0-9.]*" OrElse knsu2 Like "*.*.*" Then
         薬液量2.Text = Val(薬液量2.Text)
         薬液量2.SelectionStart = 薬液量2.Text.Length
      End If
   End Sub

   Private Sub 薬液量3_TextChanged(sender As Object, e As EventArgs) Handles 薬液量3.TextChanged
      Dim knsu3 As String = 薬液量3.Text
      If knsu3 Like "*[!0-9.]*" OrElse knsu3 Like "*.*.*" Then
         薬液量3.Text = Val(薬液量3.Text)
         薬液量3.SelectionStart = 薬液量3.Text.Length
      End If
   End Sub

   Private Sub 薬液量4_TextChanged(sender As Object, e As EventArgs) Handles 薬液量4.TextChanged
      Dim knsu4 As String = 薬液量4.Text
      If knsu4 Like "*[!0-9.]*" OrElse knsu4 Like "*.*.*" Then
         薬液量4.Text = Val(薬液量4.Text)
         薬液量4.SelectionStart = 薬液量4.Text.Length
      End If
   End Sub

   Private Sub 薬液量5_TextChanged(sender As Object, e As EventArgs) Handles 薬液量5.TextChanged
      Dim knsu5 As String = 薬液量5.Text
      If knsu5 Like "*[!0-9.]*" OrElse knsu5 Like "*.*.*" Then
         薬液量5.Text = Val(薬液量5.Text)
         薬液量5.SelectionStart = 薬液量5.Text.Length
      End If
   End Sub

   Private Sub 薬液量6_TextChanged(sender As Object, e As EventArgs) Handles 薬液量6.TextChanged
      Dim knsu6 As String = 薬液量6.Text
      If knsu6 Like "*[!0-9.]*" OrElse knsu6 Like "*.*.*" Then
         薬液量6.Text = Val(薬液量6.Text)
         薬液量6.SelectionStart = 薬液量6.Text.Length
      End If
   End Sub

   Private Sub 薬液量7_TextChanged(sender As Object, e As EventArgs) Handles 薬液量7.TextChanged
      Dim knsu7 As String = 薬液量7.Text
      If knsu7 Like "*[!0-9.]*" OrElse knsu7 Like "*.*.*" Then
         薬液量7.Text = Val(薬液量7.Text)
         薬液量7.SelectionStart = 薬液量7.Text.Length
      End If
   End Sub

   Private Sub 薬液量8_TextChanged(sender As Object, e As EventArgs) Handles 薬液量8.TextChanged
      Dim knsu8 As String = 薬液量8.Text
      If knsu8 Like "*[!0-9.]*" OrElse knsu8 Like "*.*.*" Then
         薬液量8.Text = Val(薬液量8.Text)
         薬液量8.SelectionStart = 薬液量8.Text.Length
      End If
   End Sub

   Private Sub 日付_GotFocus(sender As Object, e As EventArgs) Handles 日付.GotFocus

   End Sub

   ''' <summary>
   ''' Any change of 日付's value moves focus to 担当1, including a change made from code. That in turn
   ''' runs 担当1_GotFocus1, which sets obj to "主担当" and hides the grid edit and delete buttons.
   ''' </summary>
   Private Sub 日付_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles 日付.ValueChanged
      担当1.Focus()
   End Sub

   Private Sub 金額2_GotFocus(sender As Object, e As EventArgs) Handles 金額2.GotFocus
      SetOBJtextandTextBoxBcIvory(Me, sender, True)
   End Sub

   Private Sub 薬液5_TextChanged(sender As Object, e As EventArgs) Handles C薬液5.TextChanged

   End Sub

   ''' <summary>
   ''' Enter here calls TextBoxBCWhite and passes focus to C薬液5. Other keys are left to the box.
   ''' </summary>
   Private Sub 金額2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 金額2.KeyPress
      If e.KeyChar = vbCr Then
         TextBoxBCWhite(Me)
         C薬液5.Focus()
      End If
   End Sub

   Private Sub 金額2_TextChanged(sender As Object, e As EventArgs) Handles 金額2.TextChanged

   End Sub

   'スタイル画像
   Private Sub PB11_Click(sender As Object, e As EventArgs) Handles PB11.Click
      ' Handing over the form name and the box name lets Inpスタイル know where the image came from.
      ' The image is passed as a reference, and LB11's path goes into TMPFile. READ and SAVE are
      ' made visible before the form is shown.
      Inpスタイル.orgFrm.Text = Me.Name
      Inpスタイル.orgPB.Text = PB11.Name
      Inpスタイル.PB.Image = PB11.Image
      Inpスタイル.TMPFile.Text = LB11.Text
      Inpスタイル.READ.Visible = True
      Inpスタイル.SAVE.Visible = True
      Inpスタイル.Show()
   End Sub

   '※ C# の "≪ドラッグ＆ドロップ 編 (デスクトップ上のファイル)" 参照
   Private Sub PB11_DragDrop(sender As Object, e As DragEventArgs) Handles PB11.DragDrop
      ' FileDrop data is an array of paths. Only the first path is used, so the other files in a
      ' multi-file drop are ignored.
      Dim dropped As String = (CType(e.Data.GetData(DataFormats.FileDrop), String()))(0)
      ' Image.FromFile keeps the file open while the image is in use. A file that is not a
      ' readable image makes it throw, and the box and label then stay as they were.
      Try
         PB11.Image = Image.FromFile(dropped)
         LB11.Text = dropped
      Catch ex As Exception
      End Try
   End Sub

   ''' <summary>
   ''' Setting Copy for file drops lets the drop go ahead. Any other data gets None, so the drop is
   ''' refused and DragDrop does not run for it.
   ''' </summary>
   Private Sub PB11_DragEnter(sender As Object, e As DragEventArgs) Handles PB11.DragEnter
      If e.Data.GetDataPresent(DataFormats.FileDrop) Then
         e.Effect = DragDropEffects.Copy
      Else
         e.Effect = DragDropEffects.None
      End If
   End Sub

   ''' <summary>
   ''' Same hand-off as PB11_Click, for PB12 and LB12. The handlers for PB13–PB16 below repeat it,
   ''' each with its own box and label.
   ''' </summary>
   Private Sub PB12_Click(sender As Object, e As EventArgs) Handles PB12.Click
      Inpスタイル.orgFrm.Text = Me.Name
      Inpスタイル.orgPB.Text = PB12.Name
      Inpスタイル.PB.Image = PB12.Image
      Inpスタイル.TMPFile.Text = LB12.Text
      Inpスタイル.READ.Visible = True
      Inpスタイル.SAVE.Visible = True
      Inpスタイル.Show()
   End Sub

   '※ C# の "≪ドラッグ＆ドロップ 編 (デスクトップ上のファイル)" 参照
   Private Sub PB12_DragDrop(sender As Object, e As DragEventArgs) Handles PB12.DragDrop
      ' Same as PB11_DragDrop: only the first dropped path is read. A file that fails to load
      ' leaves PB12 and LB12 unchanged.
      Dim dropped As String = (CType(e.Data.GetData(DataFormats.FileDrop), String()))(0)
      Try
         PB12.Image = Image.FromFile(dropped)
         LB12.Text = dropped
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PB12_DragEnter(sender As Object, e As DragEventArgs) Handles PB12.DragEnter
      If e.Data.GetDataPresent(DataFormats.FileDrop) Then
         e.Effect = DragDropEffects.Copy
      Else
         e.Effect = DragDropEffects.None
      End If
   End Sub

   Private Sub PB13_Click(sender As Object, e As EventArgs) Handles PB13.Click
      Inpスタイル.orgFrm.Text = Me.Name
      Inpスタイル.orgPB.Text = PB13.Name
      Inpスタイル.PB.Image = PB13.Image
      Inpスタイル.TMPFile.Text = LB13.Text
      Inpスタイル.READ.Visible = True
      Inpスタイル.SAVE.Visible = True
      Inpスタイル.Show()
   End Sub

   '※ C# の "≪ドラッグ＆ドロップ 編 (デスクトップ上のファイル)" 参照
   Private Sub PB13_DragDrop(sender As Object, e As DragEventArgs) Handles PB13.DragDrop
      Dim dropped As String = (CType(e.Data.GetData(DataFormats.FileDrop), String()))(0)
      Try
         PB13.Image = Image.FromFile(dropped)
         LB13.Text = dropped
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PB13_DragEnter(sender As Object, e As DragEventArgs) Handles PB13.DragEnter
      If e.Data.GetDataPresent(DataFormats.FileDrop) Then
         e.Effect = DragDropEffects.Copy
      Else
         e.Effect = DragDropEffects.None
      End If
   End Sub

   Private Sub PB14_Click(sender As Object, e As EventArgs) Handles PB14.Click
      Inpスタイル.orgFrm.Text = Me.Name
      Inpスタイル.orgPB.Text = PB14.Name
      Inpスタイル.PB.Image = PB14.Image
      Inpスタイル.TMPFile.Text = LB14.Text
      Inpスタイル.READ.Visible = True
      Inpスタイル.SAVE.Visible = True
      Inpスタイル.Show()
   End Sub

   '※ C# の "≪ドラッグ＆ドロップ 編 (デスクトップ上のファイル)" 参照
   Private Sub PB14_DragDrop(sender As Object, e As DragEventArgs) Handles PB14.DragDrop
      Dim dropped As String = (CType(e.Data.GetData(DataFormats.FileDrop), String()))(0)
      Try
         PB14.Image = Image.FromFile(dropped)
         LB14.Text = dropped
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PB14_DragEnter(sender As Object, e As DragEventArgs) Handles PB14.DragEnter
      If e.Data.GetDataPresent(DataFormats.FileDrop) Then
         e.Effect = DragDropEffects.Copy
      Else
         e.Effect = DragDropEffects.None
      End If
   End Sub

   Private Sub PB15_Click(sender As Object, e As EventArgs) Handles PB15.Click
      Inpスタイル.orgFrm.Text = Me.Name
      Inpスタイル.orgPB.Text = PB15.Name
      Inpスタイル.PB.Image = PB15.Image
      Inpスタイル.TMPFile.Text = LB15.Text
      Inpスタイル.READ.Visible = True
      Inpスタイル.SAVE.Visible = True
      Inpスタイル.Show()
   End Sub

   '※ C# の "≪ドラッグ＆ドロップ 編 (デスクトップ上のファイル)" 参照
   Private Sub PB15_DragDrop(sender As Object, e As DragEventArgs) Handles PB15.DragDrop
      Dim dropped As String = (CType(e.Data.GetData(DataFormats.FileDrop), String()))(0)
      Try
         PB15.Image = Image.FromFile(dropped)
         LB15.Text = dropped
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PB15_DragEnter(sender As Object, e As DragEventArgs) Handles PB15.DragEnter
      If e.Data.GetDataPresent(DataFormats.FileDrop) Then
         e.Effect = DragDropEffects.Copy
      Else
         e.Effect = DragDropEffects.None
      End If
   End Sub

   Private Sub PB16_Click(sender As Object, e As EventArgs) Handles PB16.Click
      Inpスタイル.orgFrm.Text = Me.Name
      Inpスタイル.orgPB.Text = PB16.Name
      Inpスタイル.PB.Image = PB16.Image
      Inpスタイル.TMPFile.Text = LB16.Text
      Inpスタイル.READ.Visible = True
      Inpスタイル.SAVE.Visible = True
      Inpスタイル.Show()
   End Sub

   '※ C# の "≪ドラッグ＆ドロップ 編 (デスクトップ上のファイル)" 参照
   Private Sub PB16_DragDrop(sender As Object, e As DragEventArgs) Handles PB16.DragDrop
      Dim dropped As String = (CType(e.Data.GetData(DataFormats.FileDrop), String()))(0)
      Try
         PB16.Image = Image.FromFile(dropped)
         LB16.Text = dropped
      Catch ex As Exception
      End Try
   End Sub

   Private Sub PB16_DragEnter(sender As Object, e As DragEventArgs) Handles PB16.DragEnter
      If e.Data.GetDataPresent(DataFormats.FileDrop) Then
         e.Effect = DragDropEffects.Copy
      Else
         e.Effect = DragDropEffects.None
      End If
   End Sub

   Private Sub Obj_TextChanged(sender As Object, e As EventArgs) Handles obj.TextChanged
      ' The field name is mirrored into frm候補 and inpかな before any visibility change, so those
      ' forms see every value obj takes.
      frm候補.Obj.Text = obj.Text
      inpかな.Obj.Text = obj.Text
      ' "薬液量" is tested first because it also contains "薬液". Without this branch, a 薬液量 name would
      ' reach the second test below and show the buttons.
      If InStr(obj.Text, "薬液量") <> 0 Then
         DGV削除.Visible = False
         DGV編集.Visible = False
      Else
         ' InStr returns a 1-based position or 0, so Or-ing the results is nonzero when any word
         ' is found. For "金額2" the values are 1, 0 and 0, and the result is 1. Text that matches
         ' no word in either test leaves both buttons as they were.
         If (InStr(obj.Text, "金額") Or InStr(obj.Text, "主担当") Or InStr(obj.Text, "レジ項目")) <> 0 Then
            DGV削除.Visible = False
            DGV編集.Visible = False
         End If
         ' This test runs after the hiding test, so text containing words from both lists ends
         ' with the buttons visible.
         If (InStr(obj.Text, "スタイル") Or InStr(obj.Text, "薬液") Or
         InStr(obj.Text, "タイム") Or InStr(obj.Text, "メモ") Or InStr(obj.Text, "技術")) <> 0 Then
            DGV削除.Visible = True
            DGV編集.Visible = True
         End If
      End If

   End Sub

   Private Sub TxtBox_Click(sender As Object, e As EventArgs) Handles TxtBox.Click

   End Sub

   Private Sub レジ項目2_GotFocus(sender As Object, e As EventArgs)
      SetOBJtextandTextBoxBcIvory(Me, sender, True)
   End Sub

   Private Sub Kanakey_Click(sender As Object, e As EventArgs)
      If カルテ.KanaKey.ForeColor = Color.Silver Then
         カルテ.KanaKey.ForeColor = Color.Black
         カルテ.KanaKey.BackgroundImage = My.Resources.ggray_revev

         InpかなShow(Me)
      Else
         inpかな.TopMost = False
         inpかな.Hide()
         カルテ.KanaKey.ForeColor = Color.Silver
         カルテ.KanaKey.BackgroundImage = My.Resources.bgray
      End If


   End Sub

   Private Sub DGV_CellMouseleave(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellMouseLeave
      ' The row colour is reset first. The lookup by obj.Text searches nested controls too, and
      ' the first match is coloured and focused. A match that is not a TextBox makes DirectCast
      ' throw, and that exception, like any other here, is swallowed.
      DGV.RowsDefaultCellStyle.BackColor = Color.White
      Try
         Dim ctls As Control() = Me.Controls.Find(obj.Text, True)
         If 0 < ctls.Length Then
            DirectCast(ctls(0), TextBox).BackColor = Color.LightYellow

            DirectCast(ctls(0), TextBox).Focus()
         End If
      Catch ex As Exception
      End Try

   End Sub

   Private Sub DGV_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellMouseEnter

   End Sub

   Private Sub DGV_MouseEnter(sender As Object, e As EventArgs) Handles DGV.MouseEnter

   End Sub

   Public Sub DGV_MouseLeave(sender As Object, e As EventArgs) Handles DGV.MouseLeave

   End Sub

   Private Sub DGV_Click(sender As Object, e As EventArgs) Handles DGV.Click
      ' DGV_MouseLeave has an empty body, so this call, and the one in DGV_LostFocus, runs no
      ' code.
      DGV_MouseLeave(Nothing, Nothing)
   End Sub

   Private Sub DGV_Enter(sender As Object, e As EventArgs) Handles DGV.Enter

   End Sub

   Private Sub DGV_GotFocus(sender As Object, e As EventArgs) Handles DGV.GotFocus

   End Sub

   '主担当
   Private Sub 担当1_GotFocus1(sender As Object, e As EventArgs) Handles 担当1.GotFocus
      ' Setting obj.Text raises Obj_TextChanged, and "主担当" matches its hiding test, so DGV編集 and
      ' DGV削除 are hidden while 担当1 has focus. inpかな.Obj is written here and again by that handler.
      inpかな.Obj.Text = "主担当"
      Me.obj.Text = "主担当"

      TantouToDGV("inpカラー")

      ' False is passed here, while the 金額2 and レジ項目 handlers pass True.
      SetOBJtextandTextBoxBcIvory(Me, sender, False)

   End Sub

   Private Sub 担当1_LostFocus(sender As Object, e As EventArgs) Handles 担当1.LostFocus
      ' Both buttons are shown again on leaving 担当1, whatever obj.Text holds. This undoes the
      ' hiding done when 担当1 got focus.
      DGV編集.Visible = True
      DGV削除.Visible = True
   End Sub

   Private Sub 担当1_TextChanged(sender As Object, e As EventArgs) Handles 担当1.TextChanged

   End Sub

   'レジ項目
   Private Sub レジ項目_GotFocus1(sender As Object, e As EventArgs) Handles レジ項目.GotFocus
      ' obj.Text is not set here, unlike in 担当1's handler. The button visibility depends only on
      ' what Obj_TextChanged last saw.
      KoumokuToDGV("inpカラー")
      SetOBJtextandTextBoxBcIvory(Me, sender, True)

   End Sub

   Private Sub レジ項目_TextChanged(sender As Object, e As EventArgs) Handles レジ項目.TextChanged

   End Sub

   Private Sub レジ項目1_GotFocus1(sender As Object, e As EventArgs) Handles レジ項目1.GotFocus

      KoumokuToDGV("inpカラー")
      SetOBJtextandTextBoxBcIvory(Me, sender, True)
   End Sub
   Private Sub レジ項目1_TextChanged(sender As Object, e As EventArgs) Handles レジ項目1.TextChanged
      ' The same two calls as on focus also run on every text change of レジ項目1, so they repeat once
      ' per edit.
      KoumokuToDGV("inpカラー")
      SetOBJtextandTextBoxBcIvory(Me, sender, True)
   End Sub

   Private Sub レジ項目2_GotFocus1(sender As Object, e As EventArgs) Handles レジ項目2.GotFocus
      KoumokuToDGV("inpカラー")
      SetOBJtextandTextBoxBcIvory(Me, sender, True)
   End Sub

   Private Sub レジ項目2_TextChanged(sender As Object, e As EventArgs) Handles レジ項目2.TextChanged

   End Sub

   Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

   End Sub

   Private Sub メモ_LostFocus(sender As Object, e As EventArgs) Handles メモ.LostFocus

   End Sub

   Private Sub メモ_TextChanged(sender As Object, e As EventArgs) Handles メモ.TextChanged

   End Sub

   Private Sub C薬液2_TextChanged(sender As Object, e As EventArgs) Handles C薬液2.TextChanged

   End Sub

   Private Sub DGV_LostFocus(sender As Object, e As EventArgs) Handles DGV.LostFocus
      DGV_MouseLeave(Nothing, Nothing)
   End Sub

   Private Sub ImgTurnLeft_Click(sender As Object, e As EventArgs) Handles imgTurnLeft.Click
      Try
         ' Rotate270FlipNone turns the bitmap a quarter turn counter-clockwise, in place. Each box
         ' has its own Try: an empty box gives Nothing and RotateFlip throws, and so does an image
         ' that is not a Bitmap. Either way that box is skipped and its label is left alone, while
         ' the other boxes still rotate.
         Dim Bmap As Bitmap = PB11.Image
         Bmap.RotateFlip(RotateFlipType.Rotate270FlipNone)

         Me.PB11.Image = Bmap
         ' After a rotation the label holds the box name instead of the dropped path. PB11_Click
         ' then passes "PB11" as TMPFile.
         LB11.Text = "PB11"
      Catch ex As Exception
      End Try
      Try
         Dim Bmap As Bitmap = PB12.Image
         Bmap.RotateFlip(RotateFlipType.Rotate270FlipNone)

         Me.PB12.Image = Bmap
         LB12.Text = "PB12"
      Catch ex As Exception
      End Try

      Try
         Dim Bmap As Bitmap = PB13.Image
         Bmap.RotateFlip(RotateFlipType.Rotate270FlipNone)
         Me.PB13.Image = Bmap
         LB13.Text = "PB13"
      Catch ex As Exception
      End Try
      Try
         Dim Bmap As Bitmap = PB14.Image
         Bmap.RotateFlip(RotateFlipType.Rotate270FlipNone)
         Me.PB14.Image = Bmap
         LB14.Text = "PB14"
      Catch ex As Exception
      End Try
      Try
         Dim Bmap As Bitmap = PB15.Image
         Bmap.RotateFlip(RotateFlipType.Rotate270FlipNone)
         Me.PB15.Image = Bmap
         LB15.Text = "PB15"
      Catch ex As Exception
      End Try
      Try
         Dim Bmap As Bitmap = PB16.Image
         Bmap.RotateFlip(RotateFlipType.Rotate270FlipNone)
         Me.PB16.Image = Bmap
         LB16.Text = "PB16"
      Catch ex As Exception
      End Try
   End Sub

   Private Sub ImgTurnRight_Click(sender As Object, e As EventArgs) Handles imgTurnRight.Click
      Try
         ' Rotate90FlipNone is a quarter turn clockwise, so one left and one right click bring an
         ' image back to where it started. The Try and label handling matches ImgTurnLeft_Click.
         Dim Bmap As Bitmap = PB11.Image
         Bmap.RotateFlip(RotateFlipType.Rotate90FlipNone)

         Me.PB11.Image = Bmap
         LB11.Text = "PB11"
      Catch ex As Exception
      End Try
      Try
         Dim Bmap As Bitmap = PB12.Image
         Bmap.RotateFlip(RotateFlipType.Rotate90FlipNone)

         Me.PB12.Image = Bmap
         LB12.Text = "PB12"
      Catch ex As Exception
      End Try

      Try
         Dim Bmap As Bitmap = PB13.Image
         Bmap.RotateFlip(RotateFlipType.Rotate90FlipNone)
         Me.PB13.Image = Bmap
         LB13.Text = "PB13"
      Catch ex As Exception
      End Try
      Try
         Dim Bmap As Bitmap = PB14.Image
         Bmap.RotateFlip(RotateFlipType.Rotate90FlipNone)
         Me.PB14.Image = Bmap
         LB14.Text = "PB14"
      Catch ex As Exception
      End Try
      Try
         Dim Bmap As Bitmap = PB15.Image
         Bmap.RotateFlip(RotateFlipType.Rotate90FlipNone)
         Me.PB15.Image = Bmap
         LB15.Text = "PB15"
      Catch ex As Exception
      End Try
      Try
         Dim Bmap As Bitmap = PB16.Image
         Bmap.RotateFlip(RotateFlipType.Rotate90FlipNone)
         Me.PB16.Image = Bmap
         ' As in the other blocks, PB16's label is set only when the rotation succeeds.
         LB16.Text = "PB16"
      Catch ex As Exception
      End Try
   End Sub
   Private Sub 修正フラグ_Click(sender As Object, e As EventArgs) Handles 修正フラグ.Click

   End Sub

   Private Sub DGV_MouseHover(sender As Object, e As EventArgs) Handles DGV.MouseHover

   End Sub
End Class
