''' <summary>
''' Builds a 5-by-6 grid of picture boxes at runtime, plus a row of thin strips under the boxes.
''' Clicking a box opens Inpスタイル with that box's image and name. Dropping an image file on a box in
''' the first group loads the file and saves it through SavedataCutPic. Load must run before any
''' handler, because every handler searches the Shared PB arrays that Load fills. Each of the six
''' PBn arrays has its own Click, DragEnter and DragDrop handler, and these differ only in the array
''' and label they use.
''' </summary>
Public Class DataカットPB
    ''' <summary>
    ''' Shared arrays in which PBn(j) is slot n of group j. Slot 0 is never filled, and Load fills
    ''' only groups 1 to 5.
    ''' </summary>
    Public Shared PB1(), PB2(), PB3(), PB4(), PB5(), PB6() As PictureBox
    ''' <summary>
    ''' Shared arrays of 45x5 strips with no handlers. They use the opposite index order: ULn(j) is
    ''' group n, slot j.
    ''' </summary>
    Public Shared UL1(), UL2(), UL3(), UL4(), UL5(), UL6() As PictureBox
    ''' <summary>
    ''' Creates the controls, positions them, attaches handlers and adds them to the form. Dropping
    ''' is enabled only on group 1.
    ''' </summary>
    Private Sub DataカットPB_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Top margin in pixels, shared by the box row and by SignY below it.
        Dim PBtoph As Integer = 2

        '１．ピクチャーボックスコントロールの配列を確保する(６位置）
        ReDim PB1(6), PB2(6), PB3(6), PB4(6), PB5(6), PB6(6)
        ' An upper bound of 6 gives seven slots, 0 to 6. Index 0 stays Nothing in all twelve
        ' arrays, and PBn(6) also stays Nothing because the box loop stops at 5.
        ReDim UL1(6), UL2(6), UL3(6), UL4(6), UL5(6), UL6(6)

        '2．ピクチャーボックスの外見を決定する
        '2.1 縦1カラム　その１っ
        For j As Integer = 1 To 5
            ' x = 2 + 45*(n-1) + 290*(j-1), so six 45-px boxes fill 270 px of each 290-px group
            ' and leave a 20-px gap. For example, PB3(2) is at x = 2 + 90 + 290 = 382. The names
            ' are "PB" & n & j, such as "PB11" to "PB65".
            PB1(j) = New PictureBox With {
                  .Name = "PB1" & j.ToString,
                  .Size = New Size(45, 45),
                  .Location = New Point(2 + 290 * (j - 1), PBtoph + 0)}
            ' Group 1 gets a raised 3D border, which marks it apart from groups 2 to 5. Group 1 is
            ' also the only group that accepts drops.
            If j = 1 Then
                PB1(j).BorderStyle = BorderStyle.Fixed3D
            Else
                PB1(j).BorderStyle = BorderStyle.FixedSingle
            End If
            ' Zoom scales a loaded image to fit 45x45 and keeps its aspect ratio.
            PB1(j).SizeMode = PictureBoxSizeMode.Zoom
            ' Each array has its own handler set, so PB1_Click only has to search PB1 to find
            ' which group was clicked.
            AddHandler PB1(j).Click, AddressOf PB1_Click
            AddHandler PB1(j).DragDrop, AddressOf PB1_DragDrop
            AddHandler PB1(j).DragEnter, AddressOf PB1_DragEnter

            ' Same as PB1, shifted right by one box width (45 px).
            PB2(j) = New PictureBox With {
                    .Name = "PB2" & j.ToString,
                    .Size = New Size(45, 45),
                    .Location = New Point(2 + 45 * 1 + 290 * (j - 1), PBtoph + 0)}
            If j = 1 Then
                PB2(j).BorderStyle = BorderStyle.Fixed3D
            Else
                PB2(j).BorderStyle = BorderStyle.FixedSingle
            End If
            PB2(j).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB2(j).Click, AddressOf PB2_Click
            AddHandler PB2(j).DragDrop, AddressOf PB2_DragDrop
            AddHandler PB2(j).DragEnter, AddressOf PB2_DragEnter

            PB3(j) = New PictureBox With {
                    .Name = "PB3" & j.ToString,
                    .Size = New Size(45, 45),
                    .Location = New Point(2 + 45 * 2 + 290 * (j - 1), PBtoph + 0)}
            If j = 1 Then
                PB3(j).BorderStyle = BorderStyle.Fixed3D
            Else
                PB3(j).BorderStyle = BorderStyle.FixedSingle
            End If
            PB3(j).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB3(j).Click, AddressOf PB3_Click
            AddHandler PB3(j).DragDrop, AddressOf PB3_DragDrop
            AddHandler PB3(j).DragEnter, AddressOf PB3_DragEnter

            PB4(j) = New PictureBox With {
                    .Name = "PB4" & j.ToString,
                    .Size = New Size(45, 45),
                    .Location = New Point(2 + 45 * 3 + 290 * (j - 1), PBtoph + 0)}
            If j = 1 Then
                PB4(j).BorderStyle = BorderStyle.Fixed3D
            Else
                PB4(j).BorderStyle = BorderStyle.FixedSingle
            End If
            PB4(j).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB4(j).Click, AddressOf PB4_Click
            AddHandler PB4(j).DragDrop, AddressOf PB4_DragDrop
            AddHandler PB4(j).DragEnter, AddressOf PB4_DragEnter

            PB5(j) = New PictureBox With {
                   .Name = "PB5" & j.ToString,
                   .Size = New Size(45, 45),
                   .Location = New Point(2 + 45 * 4 + 290 * (j - 1), PBtoph + 0)}
            If j = 1 Then
                PB5(j).BorderStyle = BorderStyle.Fixed3D
            Else
                PB5(j).BorderStyle = BorderStyle.FixedSingle
            End If
            PB5(j).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB5(j).Click, AddressOf PB5_Click
            AddHandler PB5(j).DragDrop, AddressOf PB5_DragDrop
            AddHandler PB5(j).DragEnter, AddressOf PB5_DragEnter

            ' This is the last slot. PB6(1) spans x 227 to 272, and the next group starts at x
            ' 292.
            PB6(j) = New PictureBox With {
                  .Name = "PB6" & j.ToString,
                  .Size = New Size(45, 45),
                  .Location = New Point(2 + 45 * 5 + 290 * (j - 1), PBtoph + 0)}
            If j = 1 Then
                PB6(j).BorderStyle = BorderStyle.Fixed3D
            Else
                PB6(j).BorderStyle = BorderStyle.FixedSingle
            End If
            PB6(j).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB6(j).Click, AddressOf PB6_Click
            AddHandler PB6(j).DragDrop, AddressOf PB6_DragDrop
            AddHandler PB6(j).DragEnter, AddressOf PB6_DragEnter
        Next j
        '2.2 サイン欄　その１っ
        For j As Integer = 1 To 6
            ' The boxes span y 2 to 47, so SignY = 2 + 45 + 2 = 49 puts each strip 2 px below its
            ' box.
            Dim SignY = PBtoph + 45 + 2
            ' The indices are swapped compared with PB. For example, UL2(3) is at x = 2 + 90 + 290
            ' = 382, which is directly under PB3(2).
            UL1(j) = New PictureBox With {
                                .Name = "UL1" & j.ToString,
                                .Size = New Size(45, 5),
                                .Location = New Point(2 + 45 * (j - 1), SignY),
                                .BorderStyle = BorderStyle.None}
            UL2(j) = New PictureBox With {
                                .Name = "UL2" & j.ToString,
                                .Size = New Size(45, 5),
                                .Location = New Point(2 + 45 * (j - 1) + 290 * 1, SignY),
                                .BorderStyle = BorderStyle.None}
            UL3(j) = New PictureBox With {
                                .Name = "UL3" & j.ToString,
                                .Size = New Size(45, 5),
                                .Location = New Point(2 + 45 * (j - 1) + 290 * 2, SignY),
                                .BorderStyle = BorderStyle.None}
            UL4(j) = New PictureBox With {
                                .Name = "UL4" & j.ToString,
                                .Size = New Size(45, 5),
                                .Location = New Point(2 + 45 * (j - 1) + 290 * 3, SignY),
                                .BorderStyle = BorderStyle.None}
            UL5(j) = New PictureBox With {
                                .Name = "UL5" & j.ToString,
                                .Size = New Size(45, 5),
                                .Location = New Point(2 + 45 * (j - 1) + 290 * 4, SignY),
                                .BorderStyle = BorderStyle.None}
            ' UL6 uses the group offset 290*5 = 1450, and the box loop creates no group at that
            ' offset.
            UL6(j) = New PictureBox With {
                                .Name = "UL6" & j.ToString,
                                .Size = New Size(45, 5),
                                .Location = New Point(2 + 45 * (j - 1) + 290 * 5, SignY),
                                .BorderStyle = BorderStyle.None}
            ' Processes pending window messages between strip rows while Load is still running.
            My.Application.DoEvents()
        Next j
        '3.追加
        Me.Controls.AddRange(PB1)
        Me.Controls.AddRange(PB2)
        Me.Controls.AddRange(PB3)
        Me.Controls.AddRange(PB4)
        Me.Controls.AddRange(PB5)
        Me.Controls.AddRange(PB6)
        Me.Controls.AddRange(UL1)
        Me.Controls.AddRange(UL2)
        Me.Controls.AddRange(UL3)
        Me.Controls.AddRange(UL4)
        Me.Controls.AddRange(UL5)
        Me.Controls.AddRange(UL6)
        ' Only group 1 accepts drops, so DragDrop and DragEnter fire only there, even though
        ' handlers are attached to every group.
        PB1(1).AllowDrop = True
        PB2(1).AllowDrop = True
        PB3(1).AllowDrop = True
        PB4(1).AllowDrop = True
        PB5(1).AllowDrop = True
        PB6(1).AllowDrop = True
    End Sub
    ''' <summary>
    ''' Finds the index of the clicked box by comparing references over slots 1 to Length-1. idx
    ''' stays 0 if the sender is not in PB1.
    ''' </summary>
    Private Sub PB1_Click(sender As Object, e As System.EventArgs)
        Dim idx As Integer = 0
        For j As Integer = 1 To PB1.Length - 1
            If PB1(j).Equals(sender) = True Then
                idx = j
                Exit For ' 発見したらループを抜ける
            End If
        Next
        ' Runs before the idx check, so the strip colours are reset even when no box matched.
        Inpスタイル.ULColorIvory()
        If idx > 0 Then
            ' Passes this form's Name and the box's name, such as "PB12", to Inpスタイル. Inpスタイル then
            ' knows which form and which box the image came from.
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB1(idx).Name
            ' Sends the box's current Image, which is Nothing if no file has been dropped on it
            ' yet.
            Inpスタイル.PB.Image = PB1(idx).Image
            ' Shows the READ, SAVE, dataform表示 and クリア controls before Inpスタイル is shown.
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            Inpスタイル.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same as PB1_Click, but it searches PB2 and reports names such as "PB21".
    ''' </summary>
    Private Sub PB2_Click(sender As Object, e As System.EventArgs)
        Dim idx As Integer = 0
        For j As Integer = 1 To PB2.Length - 1
            If PB2(j).Equals(sender) = True Then
                idx = j
                Exit For ' 発見したらループを抜ける
            End If
        Next
        Inpスタイル.ULColorIvory()
        If idx > 0 Then
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB2(idx).Name
            Inpスタイル.PB.Image = PB2(idx).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            Inpスタイル.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same as PB1_Click, but for PB3.
    ''' </summary>
    Private Sub PB3_Click(sender As Object, e As System.EventArgs)
        Dim idx As Integer = 0
        For j As Integer = 1 To PB3.Length - 1
            If PB3(j).Equals(sender) = True Then
                idx = j
                Exit For ' 発見したらループを抜ける
            End If
        Next
        Inpスタイル.ULColorIvory()
        If idx > 0 Then
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB3(idx).Name
            Inpスタイル.PB.Image = PB3(idx).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            Inpスタイル.Show()
        End If
        ' Only the PB3 handler shows this form again after Inpスタイル is shown.
        Me.Show()
    End Sub
    ''' <summary>
    ''' Same as PB1_Click, but for PB4.
    ''' </summary>
    Private Sub PB4_Click(sender As Object, e As System.EventArgs)
        Dim idx As Integer = 0
        For j As Integer = 1 To PB4.Length - 1
            If PB4(j).Equals(sender) = True Then
                idx = j
                Exit For ' 発見したらループを抜ける
            End If
        Next
        Inpスタイル.ULColorIvory()
        If idx > 0 Then
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB4(idx).Name
            Inpスタイル.PB.Image = PB4(idx).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            Inpスタイル.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same as PB1_Click, but for PB5.
    ''' </summary>
    Private Sub PB5_Click(sender As Object, e As System.EventArgs)
        Dim idx As Integer = 0
        For j As Integer = 1 To PB5.Length - 1
            If PB5(j).Equals(sender) = True Then
                idx = j
                Exit For ' 発見したらループを抜ける
            End If
        Next
        Inpスタイル.ULColorIvory()
        If idx > 0 Then
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB5(idx).Name
            Inpスタイル.PB.Image = PB5(idx).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            Inpスタイル.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same as PB1_Click, but for PB6.
    ''' </summary>
    Private Sub PB6_Click(sender As Object, e As System.EventArgs)
        Dim idx As Integer = 0
        For j As Integer = 1 To PB6.Length - 1
            If PB6(j).Equals(sender) = True Then
                idx = j
                Exit For ' 発見したらループを抜ける
            End If
        Next
        Inpスタイル.ULColorIvory()
        If idx > 0 Then
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB6(idx).Name
            Inpスタイル.PB.Image = PB6(idx).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            Inpスタイル.Show()
        End If
    End Sub
    ''' <summary>
    ''' Loads a dropped image file into the target box and then saves it. Nothing happens until the
    ''' 日付1 field on the Dataカット form has text.
    ''' </summary>
    Private Sub PB1_DragDrop(sender As Object, e As DragEventArgs)
        ' Len of an empty Text is 0, so a drop while the date is blank shows the message "cannot
        ' operate because not filled in" and changes nothing.
        If Len(Dataカット.日付1.Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If

        Dim idx As Integer = 0
        ' The same reference search as the click handler. Because only index 1 has AllowDrop set,
        ' the search finds 1 here.
        For i As Integer = 1 To PB1.Length - 1
            If PB1(i).Equals(sender) = True Then
                idx = i
                Exit For ' 発見したらループを抜ける
            End If
        Next
        If idx > 0 Then
            Dim dropPB As PictureBox = CType(sender, PictureBox)
            ' FileDrop data is a String array of paths. Only the first path is used, even when
            ' several files are dropped, and it is kept in label LB11.
            LB11.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB11.Text)
            ' Image.FromFile throws on a missing or non-image file. The file also stays open for
            ' as long as the Image exists.
            Try
                PB1(idx).Image = Image.FromFile(LB11.Text)
            Catch ex As Exception
                MsgBox("画像ファイルを読み込めません。")
                ' Returning here skips SavedataCutPic, so a failed load leaves the box and the
                ' saved data unchanged.
                Exit Sub
            End Try
        End If
        ' Passes the box name, for example "PB11" for group 1, slot 1, to SavedataCutPic. The name
        ' encodes both the slot and the group.
        SavedataCutPic(PB1(idx).Name)
    End Sub
    ''' <summary>
    ''' Offers a Copy effect only for file drops. With None, Windows Forms does not raise DragDrop.
    ''' </summary>
    Private Sub PB1_DragEnter(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Same as PB1_DragDrop, but for slot 2, with the path kept in LB12.
    ''' </summary>
    Private Sub PB2_DragDrop(sender As Object, e As DragEventArgs)
        If Len(Dataカット.日付1.Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If

        Dim idx As Integer = 0
        For i As Integer = 1 To PB2.Length - 1
            If PB2(i).Equals(sender) = True Then
                idx = i
                Exit For ' 発見したらループを抜ける
            End If
        Next
        If idx > 0 Then
            Dim dropPB As PictureBox = CType(sender, PictureBox)
            LB12.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB12.Text)
            Try
                PB2(idx).Image = Image.FromFile(LB12.Text)
            Catch ex As Exception
                MsgBox("画像ファイルを読み込めません。")
                Exit Sub
            End Try
        End If
        SavedataCutPic(PB2(idx).Name)
    End Sub
    ''' <summary>
    ''' Same file-drop filter as PB1_DragEnter.
    ''' </summary>
    Private Sub PB2_DragEnter(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Same as PB1_DragDrop, but for slot 3, with the path kept in LB13.
    ''' </summary>
    Private Sub PB3_DragDrop(sender As Object, e As DragEventArgs)
        If Len(Dataカット.日付1.Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If

        Dim idx As Integer = 0
        For i As Integer = 1 To PB3.Length - 1
            If PB3(i).Equals(sender) = True Then
                idx = i
                Exit For ' 発見したらループを抜ける
            End If
        Next
        If idx > 0 Then
            Dim dropPB As PictureBox = CType(sender, PictureBox)
            LB13.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB11.Text)
            Try
                PB3(idx).Image = Image.FromFile(LB13.Text)
            Catch ex As Exception
                MsgBox("画像ファイルを読み込めません。")
                Exit Sub
            End Try
        End If
        ' Saves under names such as "PB31".
        SavedataCutPic(PB3(idx).Name)
    End Sub
    ''' <summary>
    ''' Same file-drop filter as PB1_DragEnter.
    ''' </summary>
    Private Sub PB3_DragEnter(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Same as PB1_DragDrop, but for slot 4, with the path kept in LB14.
    ''' </summary>
    Private Sub PB4_DragDrop(sender As Object, e As DragEventArgs)
        If Len(Dataカット.日付1.Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If

        Dim idx As Integer = 0
        For i As Integer = 1 To PB4.Length - 1
            If PB4(i).Equals(sender) = True Then
                idx = i
                Exit For ' 発見したらループを抜ける
            End If
        Next
        If idx > 0 Then
            Dim dropPB As PictureBox = CType(sender, PictureBox)
            LB14.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB11.Text)
            Try
                PB4(idx).Image = Image.FromFile(LB14.Text)
            Catch ex As Exception
                MsgBox("画像ファイルを読み込めません。")
                Exit Sub
            End Try
        End If
        SavedataCutPic(PB4(idx).Name)
    End Sub
    ''' <summary>
    ''' Same file-drop filter as PB1_DragEnter.
    ''' </summary>
    Private Sub PB4_DragEnter(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Same as PB1_DragDrop, but for slot 5, with the path kept in LB15.
    ''' </summary>
    Private Sub PB5_DragDrop(sender As Object, e As DragEventArgs)
        If Len(Dataカット.日付1.Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If

        Dim idx As Integer = 0
        For i As Integer = 1 To PB5.Length - 1
            If PB5(i).Equals(sender) = True Then
                idx = i
                Exit For ' 発見したらループを抜ける
            End If
        Next
        If idx > 0 Then
            Dim dropPB As PictureBox = CType(sender, PictureBox)
            LB15.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB11.Text)
            Try
                PB5(idx).Image = Image.FromFile(LB15.Text)
            Catch ex As Exception
                MsgBox("画像ファイルを読み込めません。")
                Exit Sub
            End Try
        End If
        SavedataCutPic(PB5(idx).Name)
    End Sub
    ''' <summary>
    ''' Same file-drop filter as PB1_DragEnter.
    ''' </summary>
    Private Sub PB5_DragEnter(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Same as PB1_DragDrop, but for slot 6, with the path kept in LB16.
    ''' </summary>
    Private Sub PB6_DragDrop(sender As Object, e As DragEventArgs)
        If Len(Dataカット.日付1.Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If

        Dim idx As Integer = 0
        For i As Integer = 1 To PB6.Length - 1
            If PB6(i).Equals(sender) = True Then
                idx = i
                Exit For ' 発見したらループを抜ける
            End If
        Next
        If idx > 0 Then
            Dim dropPB As PictureBox = CType(sender, PictureBox)
            LB16.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB16.Text)
            Try
                PB6(idx).Image = Image.FromFile(LB16.Text)
            Catch ex As Exception
                MsgBox("画像ファイルを読み込めません。")
                Exit Sub
            End Try
        End If
        ' Saves under names such as "PB61".
        SavedataCutPic(PB6(idx).Name)
    End Sub
    ''' <summary>
    ''' Same file-drop filter as PB1_DragEnter.
    ''' </summary>
    Private Sub PB6_DragEnter(sender As Object, e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
End Class
