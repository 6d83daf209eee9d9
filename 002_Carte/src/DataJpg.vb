''' <summary>
''' Manages ten picture slots, each a PictureBox paired with a Label that holds the slot's file
''' path, and passes them to the Inpスタイル form. Load collects the designer controls into the shared
''' arrays PB and LB and turns on dropping for every box. Clicking a box copies this form's name,
''' the box's name, its picture and its label text into Inpスタイル, then shows that form with READ and
''' SAVE visible. Clicking the first box also shrinks every box and sizes and places this form from
''' カルテ's width and height. Dropping files on a box loads the first file as its picture and passes
''' that picture, with the slot name, to Inpスタイル.SaveJpgImage; each DragEnter runs before its
''' DragDrop, so a failed load can restore the label from ImageLocation.
''' </summary>
Public Class DataJpg
    ''' <summary>
    ''' These arrays are Shared, so they hold the controls of whichever instance last ran Load.
    ''' Slots 1 to 10 match the control suffixes, and slot 0 stays Nothing.
    ''' </summary>
    Public Shared PB() As PictureBox
    ''' <summary>
    ''' Uses the same numbering as PB, so LB(n) carries the path text that belongs to PB(n).
    ''' </summary>
    Public Shared LB() As Label
    Private Sub DataJPG_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' An upper bound of 10 creates 11 elements, 0 to 10. Index 0 is left empty so that PB(3)
        ' is PB3, and any loop over these arrays must run 1 To 10, as PB1_Click does.
        ReDim PB(10), LB(10)
        PB(1) = PB1
        PB(2) = PB2
        PB(3) = PB3
        PB(4) = PB4
        PB(5) = PB5
        PB(6) = PB6
        PB(7) = PB7
        PB(8) = PB8
        PB(9) = PB9
        PB(10) = PB10

        LB(1) = LB1
        LB(2) = LB2
        LB(3) = LB3
        LB(4) = LB4
        LB(5) = LB5
        LB(6) = LB6
        LB(7) = LB7
        LB(8) = LB8
        LB(9) = LB9
        LB(10) = LB10

        ' Without AllowDrop, the DragEnter and DragDrop handlers below are never raised for that
        ' box.
        PB1.AllowDrop = True
        PB2.AllowDrop = True
        PB3.AllowDrop = True
        PB4.AllowDrop = True
        PB5.AllowDrop = True
        PB6.AllowDrop = True
        PB7.AllowDrop = True
        PB8.AllowDrop = True
        PB9.AllowDrop = True
        PB10.AllowDrop = True

    End Sub

    ''' <summary>
    ''' Same hand-off as the other click handlers. Inpスタイル's fields are filled before Show, so the
    ''' form opens with this box's data; only the control names and UL4 differ from slot to slot.
    ''' </summary>
    Private Sub PB4_Click(sender As Object, e As EventArgs) Handles PB4.Click
        ' Only Name strings are passed, not the controls, so Inpスタイル receives text that identifies
        ' the source form and box.
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB4.Name
        Inpスタイル.PB.Image = PB4.Image
        ' TMPFile gets the label text, which is the path last written for this slot by a drop or
        ' by DragEnter.
        Inpスタイル.TMPFile.Text = LB4.Text

        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True

        Inpスタイル.Show()

        UL4.BackColor = Color.Blue

    End Sub

    ''' <summary>
    ''' Does the same hand-off as the other boxes, but this is the only click handler that also
    ''' changes the layout of this form.
    ''' </summary>
    Private Sub PB1_Click(sender As Object, e As EventArgs) Handles PB1.Click

        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB1.Name
        Inpスタイル.PB.Image = PB1.Image
        Inpスタイル.TMPFile.Text = LB1.Text

        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()

        UL1.BackColor = Color.Blue
        ' Every box is resized to 45 by 45, not only PB1. The loop starts at 1 because PB(0) is
        ' Nothing.
        For i = 1 To 10
            PB(i).Size = New Size(45, 45)
        Next
        ' The geometry comes from カルテ. For example, with カルテ 1000 wide and 700 tall, this form
        ' gets Left 0, Width 994 and Top 592.
        Me.Left = 0
        Me.Width = カルテ.Width - 6
        Me.Top = カルテ.Height - 108

        ' Inpスタイル was shown just above, so these calls bring this form back to the front; TopMost
        ' then keeps it above windows that are not TopMost.
        Show()
        BringToFront()

        TopMost = True
    End Sub

    ''' <summary>
    ''' Same steps as PB4_Click for slot 2, using PB2, LB2 and UL2.
    ''' </summary>
    Private Sub PB2_Click(sender As Object, e As EventArgs) Handles PB2.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB2.Name
        Inpスタイル.PB.Image = PB2.Image
        Inpスタイル.TMPFile.Text = LB2.Text

        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
        UL2.BackColor = Color.Blue
    End Sub

    ''' <summary>
    ''' Same steps for slot 3, using PB3, LB3 and UL3.
    ''' </summary>
    Private Sub PB3_Click(sender As Object, e As EventArgs) Handles PB3.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB3.Name
        Inpスタイル.PB.Image = PB3.Image
        Inpスタイル.TMPFile.Text = LB3.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
        UL3.BackColor = Color.Blue
    End Sub

    Private Sub PB5_Click(sender As Object, e As EventArgs) Handles PB5.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB5.Name
        Inpスタイル.PB.Image = PB5.Image
        Inpスタイル.TMPFile.Text = LB5.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
        UL5.BackColor = Color.Blue
    End Sub

    Private Sub PB6_Click(sender As Object, e As EventArgs) Handles PB6.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB6.Name
        Inpスタイル.PB.Image = PB6.Image
        Inpスタイル.TMPFile.Text = LB6.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
        UL6.BackColor = Color.Blue
    End Sub

    Private Sub PB7_Click(sender As Object, e As EventArgs) Handles PB7.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB7.Name
        Inpスタイル.PB.Image = PB7.Image
        Inpスタイル.TMPFile.Text = LB7.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
        UL7.BackColor = Color.Blue
    End Sub

    Private Sub PB9_Click(sender As Object, e As EventArgs) Handles PB9.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB9.Name
        Inpスタイル.PB.Image = PB9.Image
        Inpスタイル.TMPFile.Text = LB9.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
        UL9.BackColor = Color.Blue
    End Sub

    Private Sub PB10_Click(sender As Object, e As EventArgs) Handles PB10.Click

        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB10.Name
        Inpスタイル.PB.Image = PB10.Image
        Inpスタイル.TMPFile.Text = LB10.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
        UL10.BackColor = Color.Blue
    End Sub

    ''' <summary>
    ''' This handler sits after PB10's, but declaration order does not matter: each handler is bound
    ''' by its Handles clause.
    ''' </summary>
    Private Sub PB8_Click(sender As Object, e As EventArgs) Handles PB8.Click
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = PB8.Name
        Inpスタイル.PB.Image = PB8.Image
        Inpスタイル.TMPFile.Text = LB8.Text
        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.Show()
        UL8.BackColor = Color.Blue
    End Sub

    ''' <summary>
    ''' Only a file-list payload gets the Copy effect. Anything else, such as text or a bitmap, gets
    ''' None, which blocks the drop so DragDrop is not raised for it.
    ''' </summary>
    Private Sub PB1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        ' Runs on every entry, even if the drag is then cancelled, so the label is reset to PB1's
        ' ImageLocation whether or not a drop follows.
        LB1.Text = PB1.ImageLocation
    End Sub
    Private Sub PB1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB1.DragDrop
        ' When several files are dropped, only the first path is used. The label takes it before
        ' loading because FromFile reads its path from LB1.Text.
        LB1.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        ' Image.FromFile throws if the dropped file is not an image GDI+ can read. In that case
        ' LB1 gets back PB1's ImageLocation, as DragEnter set it, the message is shown and nothing
        ' is saved; PB1 keeps its old picture.
        Try
            PB1.Image = System.Drawing.Image.FromFile(LB1.Text)
        Catch ex As Exception
            LB1.Text = PB1.ImageLocation : MsgBox(ex.Message) : Exit Sub
        End Try

        ' Reached only after a successful load. The new picture is copied into Inpスタイル.PB first,
        ' then SaveJpgImage gets JpgDir and "PB1", the same text as PB1.Name that the click
        ' handler sends as orgPB.
        Inpスタイル.PB.Image = PB1.Image
        Inpスタイル.SaveJpgImage(JpgDir, "PB1")


    End Sub

    ''' <summary>
    ''' Same file-only filter and label reset as PB1_DragEnter, applied to slot 2.
    ''' </summary>
    Private Sub PB2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB2.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        LB2.Text = PB2.ImageLocation
    End Sub
    ''' <summary>
    ''' Same flow as PB1_DragDrop: take the first path, load it, restore the label and stop on
    ''' failure, otherwise pass the image on with slot name "PB2".
    ''' </summary>
    Private Sub PB2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB2.DragDrop
        LB2.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB2.Image = System.Drawing.Image.FromFile(LB2.Text)
        Catch ex As Exception
            LB2.Text = PB2.ImageLocation : MsgBox(ex.Message) : Exit Sub
        End Try

        Inpスタイル.PB.Image = PB2.Image
        Inpスタイル.SaveJpgImage(JpgDir, "PB2")


    End Sub

    ''' <summary>
    ''' Same filter and label reset for slot 3.
    ''' </summary>
    Private Sub PB3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB3.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        LB3.Text = PB3.ImageLocation
    End Sub
    ''' <summary>
    ''' Same flow as PB1_DragDrop, with "PB3" as the slot name given to SaveJpgImage.
    ''' </summary>
    Private Sub PB3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB3.DragDrop
        LB3.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB3.Image = System.Drawing.Image.FromFile(LB3.Text)
        Catch ex As Exception
            LB3.Text = PB3.ImageLocation : MsgBox(ex.Message) : Exit Sub
        End Try

        Inpスタイル.PB.Image = PB3.Image
        Inpスタイル.SaveJpgImage(JpgDir, "PB3")


    End Sub
    Private Sub PB4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB4.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        LB4.Text = PB4.ImageLocation
    End Sub
    ''' <summary>
    ''' Same flow as PB1_DragDrop, with "PB4" as the slot name.
    ''' </summary>
    Private Sub PB4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB4.DragDrop
        LB4.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB4.Image = System.Drawing.Image.FromFile(LB4.Text)
        Catch ex As Exception
            LB4.Text = PB4.ImageLocation : MsgBox(ex.Message) : Exit Sub
        End Try

        Inpスタイル.PB.Image = PB4.Image
        Inpスタイル.SaveJpgImage(JpgDir, "PB4")


    End Sub

    Private Sub PB5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB5.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        LB5.Text = PB5.ImageLocation
    End Sub
    ''' <summary>
    ''' Same flow as PB1_DragDrop, with "PB5" as the slot name.
    ''' </summary>
    Private Sub PB5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB5.DragDrop
        LB5.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB5.Image = System.Drawing.Image.FromFile(LB5.Text)
        Catch ex As Exception
            LB5.Text = PB5.ImageLocation : MsgBox(ex.Message) : Exit Sub
        End Try

        Inpスタイル.PB.Image = PB5.Image
        Inpスタイル.SaveJpgImage(JpgDir, "PB5")

    End Sub

    Private Sub PB6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB6.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        LB6.Text = PB6.ImageLocation
    End Sub
    ''' <summary>
    ''' Same flow as PB1_DragDrop, with "PB6" as the slot name.
    ''' </summary>
    Private Sub PB6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB6.DragDrop
        LB6.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB6.Image = System.Drawing.Image.FromFile(LB6.Text)
        Catch ex As Exception
            LB6.Text = PB6.ImageLocation : MsgBox(ex.Message) : Exit Sub
        End Try

        Inpスタイル.PB.Image = PB6.Image
        Inpスタイル.SaveJpgImage(JpgDir, "PB6")

    End Sub

    Private Sub PB7_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB7.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        LB7.Text = PB7.ImageLocation
    End Sub
    ''' <summary>
    ''' Same flow as PB1_DragDrop, with "PB7" as the slot name.
    ''' </summary>
    Private Sub PB7_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB7.DragDrop
        LB7.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB7.Image = System.Drawing.Image.FromFile(LB7.Text)
        Catch ex As Exception
            LB7.Text = PB7.ImageLocation : MsgBox(ex.Message) : Exit Sub
        End Try

        Inpスタイル.PB.Image = PB7.Image
        Inpスタイル.SaveJpgImage(JpgDir, "PB7")

    End Sub

    Private Sub PB8_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB8.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        LB8.Text = PB8.ImageLocation
    End Sub
    ''' <summary>
    ''' Same flow as PB1_DragDrop, with "PB8" as the slot name.
    ''' </summary>
    Private Sub PB8_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB8.DragDrop

        LB8.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB8.Image = System.Drawing.Image.FromFile(LB8.Text)
        Catch ex As Exception
            LB8.Text = PB8.ImageLocation : MsgBox(ex.Message) : Exit Sub
        End Try

        Inpスタイル.PB.Image = PB8.Image
        Inpスタイル.SaveJpgImage(JpgDir, "PB8")

    End Sub

    Private Sub PB9_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB9.DragEnter

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        LB9.Text = PB9.ImageLocation
    End Sub
    ''' <summary>
    ''' Same flow as PB1_DragDrop, with "PB9" as the slot name.
    ''' </summary>
    Private Sub PB9_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB9.DragDrop
        LB9.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB9.Image = System.Drawing.Image.FromFile(LB9.Text)
        Catch ex As Exception
            LB9.Text = PB9.ImageLocation : MsgBox(ex.Message) : Exit Sub
        End Try

        Inpスタイル.PB.Image = PB9.Image
        Inpスタイル.SaveJpgImage(JpgDir, "PB9")

    End Sub

    ''' <summary>
    ''' Same file-only filter for the last slot. LB10 is reset to PB10's ImageLocation on every
    ''' entry.
    ''' </summary>
    Private Sub PB10_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB10.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        LB10.Text = PB10.ImageLocation
    End Sub
    ''' <summary>
    ''' Same flow as PB1_DragDrop for the last slot. On a failed load, LB10 returns to PB10's
    ''' ImageLocation and SaveJpgImage is not called.
    ''' </summary>
    Private Sub PB10_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB10.DragDrop
        LB10.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Try
            PB10.Image = System.Drawing.Image.FromFile(LB10.Text)
        Catch ex As Exception
            LB10.Text = PB10.ImageLocation : MsgBox(ex.Message) : Exit Sub
        End Try

        ' Inpスタイル.PB is set before the call, so SaveJpgImage is called with the new picture
        ' already in place and the slot name "PB10".
        Inpスタイル.PB.Image = PB10.Image
        Inpスタイル.SaveJpgImage(JpgDir, "PB10")

    End Sub

    Private Sub Kinyuu_Click(sender As Object, e As EventArgs)

    End Sub

End Class
