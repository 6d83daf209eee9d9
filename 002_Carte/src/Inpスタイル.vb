' Shows one photo in PB, loaded from a file dialog or a dropped file, and lets the user turn it,
' step through the photo slots of the form that opened it, and then save or cancel. orgFrm.Text
' names that form and orgPB.Text names the slot. orgPB_TextChanged reads the slot's row into PBNum
' and its column into PBIndex, and the ◀ and ▶ handlers read and rewrite all three. Saving returns
' the picture and path to an input form's slot, or writes a data form's picture to a file named
' from the customer number and slot and then reloads the thumbnails. Hovering an arrow shrinks the
' form until one tick of Timer1 restores it.
Option Compare Text
Imports System.IO
''' <summary>
''' Because of Option Compare Text, every Select Case and = test below on orgFrm.Text and orgPB.Text
''' ignores letter case. InStr called without a compare argument follows the same setting, so the
''' LCase calls around its first argument change nothing in how it matches.
''' </summary>
Public Class Inpスタイル
    Private Sub ToolStripContainer1_ContentPanel_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripContainer1_LeftToolStripPanel_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ReadJPG()
    End Sub

    ''' <summary>
    ''' Runs when the picture is clicked and also from Timer1_Tick. It narrows both arrow strips
    ''' back to 5 pixels, undoing the 25 set on hover, and ends the shrink that ToRight_MouseEnter
    ''' or ToLeft_MouseEnter applied.
    ''' </summary>
    Private Sub PB_Click(sender As Object, e As EventArgs) Handles PB.Click

        toRight.Width = 5
        toLeft.Width = 5

        Select Case orgFrm.Text

            Case "dataカット"
                Me.Height += 35 + 20

            Case "dataJpg"
                Me.Height += 30 + 20
            Case "inpパーマ"
            Case Else
                Me.Height += 50 + 20
        End Select

        ' These two assignments set the size whatever the Select Case above added. After this
        ' handler the form is the MDI parent's maximum height less the main menu strip and 4
        ' pixels, and the parent's maximum width less 6.
        Me.Height = MdiParentHeightMax - カルテ.MS.Height - 4
        Me.Width = MdiParentWidthMax - 6
    End Sub

    ''' <summary>
    ''' If the dialog is cancelled, PB and TMPFile stay as they were. On OK the picture comes from
    ''' CreateImage and the chosen full path goes to TMPFile. ReturnJpgImage later checks whether
    ''' TMPFile is empty and copies its text into the slot's label. RestoreDirectory puts the
    ''' process's current directory back after the dialog closes.
    ''' </summary>
    Private Sub ReadJPG()
        Dim cOpenDlg As New OpenFileDialog()
        ' The first filter entry lists three image types, each in both letter cases, and
        ' FilterIndex 1 selects it. The second entry shows every file.
        cOpenDlg.Filter = "画像ファイル|*.jpg;*.JPG;*.png;*.PNG;*.gif;*.GIF" +
         "|すべてのファイル(*.*)|*.*"
        cOpenDlg.FilterIndex = 1
        cOpenDlg.Title = "開くファイルを選択してください"
        cOpenDlg.RestoreDirectory = True
        If (cOpenDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            PB.Image = CreateImage(cOpenDlg.FileName)
            TMPFile.Text = cOpenDlg.FileName
        End If
    End Sub

    ''' <summary>
    ''' MeHeight keeps this starting height. The arrow MouseEnter handlers shrink the form relative
    ''' to MeHeight rather than to the current height, so repeated hovers do not add up.
    ''' </summary>
    Private Sub Inpスタイル_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Height = MdiParentHeightMax - カルテ.MS.Height - 4
        Me.Width = MdiParentWidthMax - 4

        ' Drops on a PictureBox are switched on in code. Without this line, PB_DragEnter and
        ' PB_DragDrop are not raised.
        Me.PB.AllowDrop = True
        MeHeight = Me.Height
    End Sub

    ' Under Mono an MDI child shown again stays behind the others, and BringToFront alone does not
    ' raise it, so the input forms' photo slots (which only call Show) opened the viewer behind
    ' themselves.
    Protected Overrides Sub SetVisibleCore(value As Boolean)
        MyBase.SetVisibleCore(value)
        ' Hiding goes straight to the base call with no z-order change. On show, the form is first
        ' sent behind its siblings, so the BringToFront that follows always has a move to make.
        If value Then
            SendToBack()
            BringToFront()
        End If
    End Sub

    Private Sub ToolStripLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripLabel1.Click

    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click


    End Sub



    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click


    End Sub

    ''' <summary>
    ''' No Handles clause ties this to an event. For inpカット slots PB11 to PB13 it puts into the slot
    ''' a copy of the picture scaled to that slot's width and height, replacing the unscaled one
    ''' assigned just before, and copies the path into the matching label. Any other origin or slot
    ''' copies nothing, but the form is still hidden.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)

        Select Case orgFrm.Text
            Case "inpカット"
                Select Case orgPB.Text
                    Case "PB11"
                        Inpカット.PB11.Image = PB.Image
                        ' New Bitmap(image, width, height) draws the source at exactly those pixel
                        ' sizes. The stored picture therefore matches the slot and no longer keeps
                        ' the source's aspect ratio when the two differ.
                        Dim bmb As Bitmap = New Bitmap(Inpカット.PB11.Image, Inpカット.PB11.Width, Inpカット.PB11.Height)
                        Inpカット.PB11.Image = bmb
                        Inpカット.LB11.Text = TMPFile.Text
                    Case "PB12"
                        Inpカット.PB12.Image = PB.Image
                        Dim bmb As Bitmap = New Bitmap(Inpカット.PB12.Image, Inpカット.PB12.Width, Inpカット.PB12.Height)
                        Inpカット.PB12.Image = bmb
                        Inpカット.LB12.Text = TMPFile.Text
                    Case "PB13"
                        Inpカット.PB13.Image = PB.Image
                        Dim bmb As Bitmap = New Bitmap(Inpカット.PB13.Image, Inpカット.PB13.Width, Inpカット.PB13.Height)
                        Inpカット.PB13.Image = bmb
                        Inpカット.LB13.Text = TMPFile.Text
                End Select
        End Select

        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub

    Private Sub Read_Click(sender As Object, e As EventArgs)
        ReadJPG()
    End Sub

    Private Sub ToolStrip1_ItemClicked_1(sender As Object, e As ToolStripItemClickedEventArgs)

    End Sub

    Private Sub TMPFile_Click(sender As Object, e As EventArgs) Handles TMPFile.Click

    End Sub

    ''' <summary>
    ''' Cancels without writing anything back. It places the DataJpg strip at the top beside
    ''' Dataカット, gives it the width of Dataメモ, and sets its ten thumbnails to 50 by 50, undoing the
    ''' 45 by 45 set on hover. It then hides the cut strip and this form and has the origin form's
    ''' thumbnails reloaded for the current row or column.
    ''' </summary>
    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles NoSave.Click
        DataJpg.Top = 0
        DataJpg.Left = Dataカット.Width
        DataJpg.Width = Dataメモ.Width

        For i = 1 To 10
            DataJpg.PB(i).Size = New Size(50, 50)
        Next

        DataカットPB.Hide()


        NoSave.Text = "キャンセル"
        ' frgRireki is set by ToRight_Click when it called Dataカラー.履歴_Click. Here, each of the two
        ' forms whose History.Text is no longer "1-5" gets 履歴_Click again. Unlike the SAVE
        ' handler, this one leaves frgRireki set.
        If frgRireki Then
            If Dataパーマ.History.Text <> "1-5" Then
                Dataパーマ.履歴_Click(Nothing, Nothing)
            End If

            If Dataカラー.History.Text <> "1-5" Then
                Dataカラー.履歴_Click(Nothing, Nothing)
            End If
        End If

        Me.Hide()

        Dim hen As String = ""
        Dim no As String = ""

        ' Each test is a substring match, so dataカット, inpカット and dataカットPB all reach the cut
        ' branch. orgPB.Text needs at least four characters here, or Substring throws. For "PB34"
        ' the cut branch reloads row "3", and the perm and colour branches reload column "4".
        If InStr(LCase(orgFrm.Text), "カット") <> 0 Then
            hen = orgPB.Text.Substring(2, 2)
            no = orgPB.Text.Substring(2, 1)
            LoadCutimage(no)
        End If

        If InStr(LCase(orgFrm.Text), "パーマ") <> 0 Then

            hen = orgPB.Text.Substring(2, 2)
            no = orgPB.Text.Substring(3, 1)
            PrmJpg(no)

        End If
        If InStr(LCase(orgFrm.Text), "カラー") <> 0 Then

            hen = orgPB.Text.Substring(2, 2)
            no = orgPB.Text.Substring(3, 1)
            ClrJpg(no)

        End If

        ' Clears every blue slot highlight left by the arrow handlers.
        ULColorIvory()

        Me.Height = MdiParentHeightMax - カルテ.MS.Height - 6
        Me.Width = MdiParentWidthMax - 6

    End Sub
    ''' <summary>
    ''' Sends the result back according to orgFrm.Text. For the three input forms, the slot PB11 to
    ''' PB16 named by orgPB.Text gets PB's picture only when TMPFile holds text, and Nothing
    ''' otherwise, so an empty path empties the slot. The slot's label always receives TMPFile's
    ''' text. For the four data forms, SaveJpgImage writes the picture into that form's directory.
    ''' An unlisted origin or slot name does nothing.
    ''' </summary>
    Sub ReturnJpgImage()
        Select Case orgFrm.Text

            Case "inpカット"
                Select Case orgPB.Text
                    Case "PB11"
                        ' Len returns a character count, which VB turns into a Boolean here, so
                        ' any non-zero length counts as True.
                        If Len(TMPFile.Text) Then
                            Inpカット.PB11.Image = PB.Image
                        Else
                            Inpカット.PB11.Image = Nothing
                        End If

                        Inpカット.LB11.Text = TMPFile.Text
                    Case "PB12"
                        If Len(TMPFile.Text) Then
                            Inpカット.PB12.Image = PB.Image
                        Else
                            Inpカット.PB12.Image = Nothing
                        End If
                        Inpカット.LB12.Text = TMPFile.Text
                    Case "PB13"
                        If Len(TMPFile.Text) Then
                            Inpカット.PB13.Image = PB.Image
                        Else
                            Inpカット.PB13.Image = Nothing
                        End If
                        Inpカット.LB13.Text = TMPFile.Text
                    Case "PB14"
                        If Len(TMPFile.Text) Then
                            Inpカット.PB14.Image = PB.Image
                        Else
                            Inpカット.PB14.Image = Nothing
                        End If
                        Inpカット.LB14.Text = TMPFile.Text
                    Case "PB15"
                        If Len(TMPFile.Text) Then
                            Inpカット.PB15.Image = PB.Image
                        Else
                            Inpカット.PB15.Image = Nothing
                        End If
                        Inpカット.LB15.Text = TMPFile.Text
                    Case "PB16"
                        If Len(TMPFile.Text) Then
                            Inpカット.PB16.Image = PB.Image
                        Else
                            Inpカット.PB16.Image = Nothing
                        End If
                        Inpカット.LB16.Text = TMPFile.Text
                End Select
            Case "inpパーマ"
                Select Case orgPB.Text
                    Case "PB11"
                        If Len(TMPFile.Text) Then
                            inpパーマ.PB11.Image = PB.Image
                        Else
                            inpパーマ.PB11.Image = Nothing
                        End If

                        inpパーマ.LB11.Text = TMPFile.Text
                    Case "PB12"
                        If Len(TMPFile.Text) Then
                            inpパーマ.PB12.Image = PB.Image
                        Else
                            inpパーマ.PB12.Image = Nothing
                        End If

                        inpパーマ.LB12.Text = TMPFile.Text
                    Case "PB13"
                        If Len(TMPFile.Text) Then
                            inpパーマ.PB13.Image = PB.Image
                        Else
                            inpパーマ.PB13.Image = Nothing
                        End If
                        inpパーマ.LB13.Text = TMPFile.Text
                    Case "PB14"
                        If Len(TMPFile.Text) Then
                            inpパーマ.PB14.Image = PB.Image
                        Else
                            inpパーマ.PB14.Image = Nothing
                        End If

                        inpパーマ.LB14.Text = TMPFile.Text
                    Case "PB15"
                        If Len(TMPFile.Text) Then
                            inpパーマ.PB15.Image = PB.Image
                        Else
                            inpパーマ.PB15.Image = Nothing
                        End If
                        inpパーマ.LB15.Text = TMPFile.Text
                    Case "PB16"
                        If Len(TMPFile.Text) Then
                            inpパーマ.PB16.Image = PB.Image
                        Else
                            inpパーマ.PB16.Image = Nothing
                        End If

                        inpパーマ.LB16.Text = TMPFile.Text
                End Select
            Case "inpカラー"
                Select Case orgPB.Text
                    Case "PB11"
                        If Len(TMPFile.Text) Then
                            inpカラー.PB11.Image = PB.Image
                        Else
                            inpカラー.PB11.Image = Nothing
                        End If

                        inpカラー.LB11.Text = TMPFile.Text
                    Case "PB12"
                        If Len(TMPFile.Text) Then
                            inpカラー.PB12.Image = PB.Image
                        Else
                            inpカラー.PB12.Image = Nothing
                        End If
                        inpカラー.LB12.Text = TMPFile.Text
                    Case "PB13"
                        If Len(TMPFile.Text) Then
                            inpカラー.PB13.Image = PB.Image
                        Else
                            inpカラー.PB13.Image = Nothing
                        End If
                        inpカラー.LB13.Text = TMPFile.Text
                    Case "PB14"
                        If Len(TMPFile.Text) Then
                            inpカラー.PB14.Image = PB.Image
                        Else
                            inpカラー.PB14.Image = Nothing
                        End If
                        inpカラー.LB14.Text = TMPFile.Text
                    Case "PB15"
                        If Len(TMPFile.Text) Then
                            inpカラー.PB15.Image = PB.Image
                        Else
                            inpカラー.PB15.Image = Nothing
                        End If
                        inpカラー.LB15.Text = TMPFile.Text
                    Case "PB16"
                        If Len(TMPFile.Text) Then
                            inpカラー.PB16.Image = PB.Image
                        Else
                            inpカラー.PB16.Image = Nothing
                        End If

                        inpカラー.LB16.Text = TMPFile.Text
                End Select

            ' orgPB.Text is passed as the file key, and SaveJpgImage arranges its digits according
            ' to the directory.
            Case "dataカット"
                SaveJpgImage(CutJpgDir, orgPB.Text)
            Case "dataパーマ"
                SaveJpgImage(PrmJpgDir, orgPB.Text)
            Case "dataカラー"
                SaveJpgImage(ClrJpgDir, orgPB.Text)
            Case "dataJpg"

                SaveJpgImage(JpgDir, orgPB.Text)

        End Select


    End Sub

    ''' <summary>
    ''' Writes PB's picture as TargetDir + key + ".jpg", after first deleting every file of any
    ''' extension that has the same key. A .png or .gif left by an earlier save therefore does not
    ''' stay beside the new file. TargetDir is joined by plain concatenation, so it has to end with
    ''' a path separator. TargetJPGFile needs at least three characters, or Substring(2, 1) below
    ''' throws.
    ''' </summary>
    Sub SaveJpgImage(TargetDir As String, TargetJPGFile As String)


        Dim CutNo As String = ""
        Dim CutHen As String = ""

        ' Only a four-character slot name gives a second digit: "PB34" sets CutNo to "34" and
        ' CutHen to "4". "PB3", and a name of any other length, leaves CutHen empty.
        Select Case Len(TargetJPGFile)
            Case 3
            Case 4
                CutNo = TargetJPGFile.Substring(2, 2)
                CutHen = TargetJPGFile.Substring(3, 1)

        End Select

        ' Henshu is the first character after "PB", for example "3" from "PB34" or "1" from
        ' "PB10".
        Dim Henshu As String = TargetJPGFile.Substring(2, 1)

        Dim temp As String = ""

        ' The key is the customer number mod 100, a dash, then the digits. Worked example:
        ' Data顧客.No 1207 gives 7, and "PB34" gives "7-34" for a path containing cut or jpg and
        ' "7-43" for any other path. Str puts a space before a positive number, which Trim
        ' removes. An empty or non-numeric customer number gives Val 0, so the key starts "0-".
        ' The tests run in order, so a path containing both cut and jpg takes the first branch.
        If InStr(LCase(TargetDir), "cut") <> 0 Then
            temp = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + Henshu + CutHen

        ElseIf InStr(LCase(TargetDir), "jpg") <> 0 Then
            temp = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + Henshu + CutHen

        Else
            temp = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + CutHen + Henshu
        End If

        Dim FileName As String = TargetDir + temp
        Dim myFileName As String = TargetDir + temp + ".jpg"

        ' DirectoryInfo.GetFiles throws when the directory is missing. The empty Catch then lists
        ' nothing, and the delete loop and the save still run.
        Dim di As New System.IO.DirectoryInfo(TargetDir)


        Try
            ' ListBox1 is used as a scratch list of matching files. Each entry's text is appended
            ' to TargetDir to form the path to delete, and a file that cannot be deleted is
            ' skipped without notice.
            ListBox1.Items.AddRange(di.GetFiles(temp + ".*"))
        Catch ex As Exception
        End Try

        Dim Index As Integer = 0
        For index = 0 To ListBox1.Items.Count - 1
            Debug.Print(TargetDir + ListBox1.Items(index).ToString)
            Try
                My.Computer.FileSystem.DeleteFile(TargetDir + ListBox1.Items(index).ToString)
            Catch ex As Exception
            End Try
        Next
        ' A failed save of a picture is shown (クリア saves no picture, which fails unseen), and the
        ' thumbnail refresh still runs.
        Try
            SaveImage(myFileName, PB.Image)

        Catch ex As Exception
            Debug.Print(ex.Message)
            If PB.Image IsNot Nothing Then MsgBox(ex.Message)
        End Try


        ' These are independent substring tests on the lowercased path, so a path matching more
        ' than one runs each refresh. CutHen is empty for three-character names. A cut name holds
        ' the row in Henshu, a perm or colour name the column in CutHen.
        If InStr(LCase(TargetDir), "cut") <> 0 Then LoadCutimage(Henshu)
        If InStr(LCase(TargetDir), "prm") <> 0 Then PrmJpg(CutHen)
        If InStr(LCase(TargetDir), "clr") <> 0 Then ClrJpg(CutHen)

        If InStr(LCase(TargetDir), "jpg") <> 0 Then
            画像データ表示()

        End If


        ' The list only ever grows above, so emptying it here stops this call's entries from being
        ' deleted again on the next save.
        ListBox1.Items.Clear()


    End Sub

    ''' <summary>
    ''' Saves. It first applies the same DataJpg layout reset, cut-strip hide and history
    ''' toggle-back as the cancel handler. ReturnJpgImage then hands the picture back to an input
    ''' slot or writes it to disk, and the highlights are cleared. This form is already hidden when
    ''' ReturnJpgImage runs, including when a failed save shows its message.
    ''' </summary>
    Private Sub ToolStripButton9_Click(sender As Object, e As EventArgs) Handles SAVE.Click

        DataJpg.Top = 0
        DataJpg.Left = Dataカット.Width
        DataJpg.Width = Dataメモ.Width

        For i = 1 To 10
            DataJpg.PB(i).Size = New Size(50, 50)
        Next

        DataカットPB.Hide()

        Me.Hide()
        If frgRireki Then
            If Dataパーマ.History.Text <> "1-5" Then
                Dataパーマ.履歴_Click(Nothing, Nothing)
            End If

            If Dataカラー.History.Text <> "1-5" Then
                Dataカラー.履歴_Click(Nothing, Nothing)
            End If
        End If

        DataカットPB.Hide()
        Call ReturnJpgImage()
        Call ULColorIvory()
        ' Clearing the flag here means the next viewing session starts with no history toggle
        ' pending.
        frgRireki = False

        Me.Height = MdiParentHeightMax - カルテ.MS.Height - 6
        Me.Width = MdiParentWidthMax - 6

    End Sub
    ''' <summary>
    ''' Resets the highlight strips. Rows UL1 to UL6 in columns 1 to 6 on DataカットPB, Dataパーマ and
    ''' Dataカラー become ivory, and DataJpg's ten strips become transparent. Each form's six
    ''' assignments for one column share a Try. An error on one row therefore skips that form's
    ''' remaining rows in that column, while the other forms and columns are still reset.
    ''' </summary>
    Public Sub ULColorIvory()
        For j = 1 To 6

            Try
                DataカットPB.UL1(j).BackColor = Color.Ivory
                DataカットPB.UL2(j).BackColor = Color.Ivory
                DataカットPB.UL3(j).BackColor = Color.Ivory
                DataカットPB.UL4(j).BackColor = Color.Ivory
                DataカットPB.UL5(j).BackColor = Color.Ivory
                DataカットPB.UL6(j).BackColor = Color.Ivory

            Catch ex As Exception

            End Try

            Try
                Dataパーマ.UL1(j).BackColor = Color.Ivory
                Dataパーマ.UL2(j).BackColor = Color.Ivory
                Dataパーマ.UL3(j).BackColor = Color.Ivory
                Dataパーマ.UL4(j).BackColor = Color.Ivory
                Dataパーマ.UL5(j).BackColor = Color.Ivory
                Dataパーマ.UL6(j).BackColor = Color.Ivory

            Catch ex As Exception

            End Try

            Try
                Dataカラー.UL1(j).BackColor = Color.Ivory
                Dataカラー.UL2(j).BackColor = Color.Ivory
                Dataカラー.UL3(j).BackColor = Color.Ivory
                Dataカラー.UL4(j).BackColor = Color.Ivory
                Dataカラー.UL5(j).BackColor = Color.Ivory
                Dataカラー.UL6(j).BackColor = Color.Ivory

            Catch ex As Exception

            End Try

        Next
        With DataJpg
            .UL1.BackColor = Color.Transparent
            .UL2.BackColor = Color.Transparent
            .UL3.BackColor = Color.Transparent
            .UL4.BackColor = Color.Transparent
            .UL5.BackColor = Color.Transparent
            .UL6.BackColor = Color.Transparent
            .UL7.BackColor = Color.Transparent
            .UL8.BackColor = Color.Transparent
            .UL9.BackColor = Color.Transparent
            .UL10.BackColor = Color.Transparent

        End With
    End Sub

    Private Sub ToolStripButton11_Click(sender As Object, e As EventArgs) Handles READ.Click
        ReadJPG()

    End Sub

    ''' <summary>
    ''' Deletes the slot's files through DelPicFile, which reads orgFrm and orgPB, then runs the
    ''' SAVE handler with no picture. TMPFile has to be emptied before that call. ReturnJpgImage
    ''' then sets an input form's slot to Nothing, and for a data form SaveJpgImage deletes the
    ''' files again and reloads the thumbnails.
    ''' </summary>
    Private Sub クリア_Click(sender As Object, e As EventArgs) Handles クリア.Click

        PB.Image = Nothing

        Call DelPicFile()

        TMPFile.Text = ""

        ToolStripButton9_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Deletes every file, of any extension, named (customer No mod 100), "-", then the digits of
    ''' orgPB.Text in the order SaveJpgImage writes them, and then reloads the thumbnails. Example:
    ''' No 1207 with "PB34" gives "7-34.*" for a cut photo and "7-43.*" for a perm or colour one.
    ''' With no match, UBound is -1 and the loop is skipped. Only the four orgFrm values below
    ''' delete anything.
    ''' </summary>
    Private Sub DelPicFile()

        ' CreateJpgDir runs before any listing. Directory.GetFiles below throws for a missing
        ' directory, and no Catch in this method handles it.
        CreateJpgDir()

        Dim mode As String = orgFrm.Text
        Dim hen As String = ""
        Dim ShasinArray() As String
        Dim FFN As String

        Select Case orgFrm.Text

            Case "dataカット"

                hen = Microsoft.VisualBasic.Right(orgPB.Text, 2)
                FFN = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + hen + ".*"

                ShasinArray = System.IO.Directory.GetFiles(
                    CutJpgDir,
                    FFN)


                For i As Integer = 0 To UBound(ShasinArray)

                    My.Computer.FileSystem.DeleteFile(ShasinArray(i))
                Next

                Call カットデータ表示()

            Case "dataパーマ"
                hen = StrReverse(Mid(orgPB.Text, 3))
                FFN = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + hen + ".*"

                ShasinArray = System.IO.Directory.GetFiles(
                    PrmJpgDir,
                    FFN)

                For i As Integer = 0 To UBound(ShasinArray)

                    My.Computer.FileSystem.DeleteFile(ShasinArray(i))

                Next

                ' Every column index from 0 to 6 is reloaded, not only the one whose files were
                ' deleted.
                For i As Integer = 0 To 6

                    Call PrmJpg(i)
                Next

            Case "dataカラー"
                hen = StrReverse(Mid(orgPB.Text, 3))
                FFN = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + hen + ".*"
                ShasinArray = System.IO.Directory.GetFiles(
                    ClrJpgDir,
                    FFN)
                For i As Integer = 0 To UBound(ShasinArray)
                    My.Computer.FileSystem.DeleteFile(ShasinArray(i))
                Next
                For i As Integer = 0 To 6
                    Call ClrJpg(i)
                Next
            Case "dataJpg"
                ' DataJpg keys keep the digits in order: "PB10" gives "10" and "PB3" gives "3",
                ' the same order as Henshu followed by CutHen in SaveJpgImage.
                hen = Mid(orgPB.Text, 3)
                FFN = Trim(Str(Val(Data顧客.No.Text) Mod 100)) + "-" + hen + ".*"
                ShasinArray = System.IO.Directory.GetFiles(
                    JpgDir,
                    FFN)
                For i As Integer = 0 To UBound(ShasinArray)
                    My.Computer.FileSystem.DeleteFile(ShasinArray(i))
                Next
                Call 画像データ表示()

        End Select


    End Sub


    Private Sub MenuStrip2_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip2.ItemClicked

    End Sub

    ''' <summary>
    ''' Only the first of several dropped files is loaded, read into memory so the file stays free,
    ''' and its path goes to TMPFile, as ReadJPG does. A file that is not an image makes FromStream
    ''' throw, and the message is shown.
    ''' </summary>
    Private Sub PB_DragDrop(sender As Object, e As DragEventArgs) Handles PB.DragDrop

        ' GetData returns an Object holding a string array, and the (0) index on it is resolved at
        ' run time.
        Dim FilePathName As String = e.Data.GetData(DataFormats.FileDrop)(0)
        Try
            PB.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(FilePathName)))
            TMPFile.Text = FilePathName
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect. Any other data keeps the effect None, so the drop is
    ''' refused and PB_DragDrop does not run for it.
    ''' </summary>
    Private Sub PB_DragEnter(sender As Object, e As DragEventArgs) Handles PB.DragEnter

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    ''' <summary>
    ''' Opens Explorer with TMPFile's path selected. The call runs whenever orgPB.Text is non-empty,
    ''' whatever TMPFile holds.
    ''' </summary>
    Private Sub ToolStripButton8_Click_1(sender As Object, e As EventArgs) Handles OpenFolder.Click
        If Len(orgPB.Text) Then
            System.Diagnostics.Process.Start("EXPLORER.EXE", "/select," & TMPFile.Text)

        End If
    End Sub

    ''' <summary>
    ''' Turns the picture 90 degrees clockwise in place. PB.Image still refers to the same object,
    ''' so Refresh is what repaints it. With no picture, RotateFlip throws and the empty Catch
    ''' ignores it. TMPFile is not touched.
    ''' </summary>
    Private Sub ToolStripButton9_Click_1(sender As Object, e As EventArgs) Handles 右回転.Click
        Try

            PB.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PB.Refresh()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turns the picture 90 degrees anticlockwise. The cast needs a Bitmap; any other image type
    ''' throws and nothing turns. Afterwards TMPFile holds the slot name, for example "PB12",
    ''' instead of a path. Because it is non-empty, ReturnJpgImage keeps the picture for an input
    ''' slot and writes that name into the label.
    ''' </summary>
    Private Sub 左回転_Click(sender As Object, e As EventArgs) Handles 左回転.Click
        Try
            Dim bitMap As Bitmap = CType(PB.Image, Bitmap)
            bitMap.RotateFlip(RotateFlipType.Rotate270FlipNone)
            PB.Image = bitMap
            TMPFile.Text = orgPB.Text

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the origin form, brings it forward and sets its TopMost. DataJpg is also laid out as a
    ''' strip as wide as カルテ less 6 pixels, placed 108 pixels above カルテ's lower edge. No case here
    ''' handles the origins inpカット and dataカットPB.
    ''' </summary>
    Private Sub Dataform表示_Click(sender As Object, e As EventArgs) Handles dataform表示.Click
        Select Case orgFrm.Text
            Case "dataカット"
                Dataカット.Show()
                Dataカット.BringToFront()
                Dataカット.TopMost = True
            Case "dataパーマ"
                Dataパーマ.Show()
                Dataパーマ.BringToFront()
                Dataパーマ.TopMost = True
            Case "dataカラー"
                Dataカラー.Show()
                Dataカラー.BringToFront()
                Dataカラー.TopMost = True
            Case "inpパーマ"
                inpパーマ.Show()
                inpパーマ.BringToFront()
                inpパーマ.TopMost = True
            Case "inpカラー"
                inpカラー.Show()
                inpカラー.BringToFront()
                inpカラー.TopMost = True

            Case "dataJpg"
                DataJpg.Left = 0
                DataJpg.Width = カルテ.Width - 6
                DataJpg.Top = カルテ.Height - 108
                DataJpg.Show()
                DataJpg.BringToFront()
                DataJpg.TopMost = True
        End Select
    End Sub

    ''' <summary>
    ''' ▶ moves to the next slot of the origin form and shows its picture. A disabled button raises
    ''' no Click, and this one is re-enabled at the end of the handler. The highlights are cleared
    ''' first so that only the new slot turns blue.
    ''' </summary>
    Private Sub ToRight_Click(sender As Object, e As EventArgs) Handles toRight.Click
        toRight.Enabled = False
        Me.BringToFront()

        Call ULColorIvory()
        Select Case orgFrm.Text

            ' PBNum is the row now shown and PBIndex the column, and each case shows the row after
            ' PBNum in the same column. Setting orgPB.Text triggers orgPB_TextChanged, which
            ' parses the same two values back out of it. With PBNum 0, row 1 of column PBIndex is
            ' shown.
            Case "dataパーマ"

                Select Case PBNum

                    Case 0
                        PB.Image = Dataパーマ.PB1(PBIndex).Image
                        Dataパーマ.UL1(PBIndex).BackColor = Color.Blue
                        PBNum = 1
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString

                    Case 1
                        PB.Image = Dataパーマ.PB2(PBIndex).Image
                        Dataパーマ.UL2(PBIndex).BackColor = Color.Blue
                        PBNum = 2
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString

                    Case 2
                        PB.Image = Dataパーマ.PB3(PBIndex).Image
                        Dataパーマ.UL3(PBIndex).BackColor = Color.Blue
                        PBNum = 3
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString

                    Case 3
                        PB.Image = Dataパーマ.PB4(PBIndex).Image
                        Dataパーマ.UL4(PBIndex).BackColor = Color.Blue
                        PBNum = 4
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString

                    Case 4
                        PB.Image = Dataパーマ.PB5(PBIndex).Image
                        Dataパーマ.UL5(PBIndex).BackColor = Color.Blue
                        PBNum = 5
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString

                    ' Row 6 is shown and orgPB.Text names it; then the column moves on and wraps
                    ' from 5 to 1. PBNum becomes 0, so the next click starts again at row 1.
                    Case 5
                        PB.Image = Dataパーマ.PB6(PBIndex).Image
                        Dataパーマ.UL6(PBIndex).BackColor = Color.Blue
                        orgPB.Text = "PB6" + PBIndex.ToString
                        PBIndex += 1
                        PBNum = 0
                        If PBIndex > 5 Then PBIndex = 1

                    ' PBNum is 6 after ◀ lands on row 6. No picture changes in this case. Worked
                    ' example with PBIndex 2: the name becomes "PB73", row 1 of column 3 turns
                    ' blue, PBNum is reset to 0 and PBIndex stays 3, so the next ▶ shows row 1 of
                    ' column 3.
                    Case 6
                        PBNum += 1
                        PBIndex += 1
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataパーマ.UL1(PBIndex).BackColor = Color.Blue

                        If PBNum > 5 Then PBNum = 0
                        If PBIndex > 6 Then PBIndex = 1
                End Select

            Case "dataカラー"
                ' On a ▶ while the colour form's History.Text reads "1-5", its 履歴_Click runs and
                ' frgRireki records that, so the cancel and SAVE handlers call it back. The second
                ' BringToFront raises this form again after that call.
                If Dataカラー.History.Text = "1-5" Then
                    frgRireki = True
                    Dataカラー.履歴_Click(Nothing, Nothing)

                    Me.BringToFront()
                End If

                Select Case PBNum

                    Case 0
                        PBNum = 1
                        PB.Image = Dataカラー.PB1(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL1(PBIndex).BackColor = Color.Blue

                    Case 1
                        PBNum = 2
                        PB.Image = Dataカラー.PB2(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL2(PBIndex).BackColor = Color.Blue
                    Case 2
                        PBNum = 3
                        PB.Image = Dataカラー.PB3(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL3(PBIndex).BackColor = Color.Blue
                    Case 3
                        PBNum = 4
                        PB.Image = Dataカラー.PB4(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL4(PBIndex).BackColor = Color.Blue
                    Case 4
                        PBNum = 5
                        PB.Image = Dataカラー.PB5(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL5(PBIndex).BackColor = Color.Blue
                    ' Same wrap as the perm branch: after row 6 the column moves on, and a column
                    ' of 6 becomes 1. For example, PBIndex 5 becomes 1, and the next ▶ shows row 1
                    ' of column 1.
                    Case 5
                        PBNum = 6
                        PB.Image = Dataカラー.PB6(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL6(PBIndex).BackColor = Color.Blue

                        PBNum = 0
                        PBIndex += 1
                        If PBIndex = 6 Then PBIndex = 1

                    Case 6
                        PBNum += 1
                        PBIndex += 1
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL1(PBIndex).BackColor = Color.Blue
                        If PBNum > 5 Then PBNum = 0
                        If PBIndex > 6 Then PBIndex = 1
                End Select

            ' The position is moved on first and the image there is shown, so orgPB.Text, PBNum
            ' and PBIndex all name the picture on screen (setting orgPB.Text re-runs
            ' orgPB_TextChanged, which reads them back from it), and ◀ steps back from it.
            Case "dataカット", "dataカットPB"
                DataカットPB.Show()
                ' Worked examples: at "PB26" the column becomes 7, which is over 6, so row 3,
                ' column 1 is shown as "PB31". At "PB56" the row becomes 6, which is over 5, and
                ' wraps to give "PB11". PBNum 0 matches no case below, so nothing is shown.
                PBIndex += 1
                If PBIndex > 6 Then
                    PBIndex = 1
                    PBNum += 1
                End If
                If PBNum > 5 Then PBNum = 1
                Select Case PBNum
                    Case 1

                        PB.Image = Dataカット.PB1(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL1(PBIndex).BackColor = Color.Blue

                    Case 2

                        PB.Image = Dataカット.PB2(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL2(PBIndex).BackColor = Color.Blue

                    Case 3

                        PB.Image = Dataカット.PB3(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL3(PBIndex).BackColor = Color.Blue

                    Case 4

                        PB.Image = Dataカット.PB4(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL4(PBIndex).BackColor = Color.Blue

                    Case 5

                        PB.Image = Dataカット.PB5(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL5(PBIndex).BackColor = Color.Blue

                    Case 6

                        PB.Image = Dataカット.PB6(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL6(PBIndex).BackColor = Color.Blue


                End Select

            ' Input forms cycle from PB11 to PB16 and back to PB11. For the slot being left, only
            ' its path label is written back, not its picture. The next slot's picture and label
            ' then fill PB and TMPFile.
            Case "inpパーマ"
                Select Case orgPB.Text

                    Case "PB11"
                        inpパーマ.LB11.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB12.Image
                        TMPFile.Text = inpパーマ.LB12.Text
                        orgPB.Text = "PB12"

                    Case "PB12"
                        inpパーマ.LB12.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB13.Image
                        TMPFile.Text = inpパーマ.LB13.Text
                        orgPB.Text = "PB13"

                    Case "PB13"
                        inpパーマ.LB13.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB14.Image
                        TMPFile.Text = inpパーマ.LB14.Text
                        orgPB.Text = "PB14"

                    Case "PB14"
                        inpパーマ.LB14.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB15.Image
                        TMPFile.Text = inpパーマ.LB15.Text
                        orgPB.Text = "PB15"

                    Case "PB15"
                        inpパーマ.LB15.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB16.Image
                        TMPFile.Text = inpパーマ.LB16.Text
                        orgPB.Text = "PB16"

                    Case "PB16"
                        inpパーマ.LB16.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB11.Image
                        TMPFile.Text = inpパーマ.LB11.Text
                        orgPB.Text = "PB11"

                End Select

            Case "inpカラー"
                Select Case orgPB.Text

                    Case "PB11"
                        inpカラー.LB11.Text = TMPFile.Text
                        PB.Image = inpカラー.PB12.Image
                        TMPFile.Text = inpカラー.LB12.Text
                        orgPB.Text = "PB12"

                    Case "PB12"
                        inpカラー.LB12.Text = TMPFile.Text
                        PB.Image = inpカラー.PB13.Image
                        TMPFile.Text = inpカラー.LB13.Text
                        orgPB.Text = "PB13"

                    Case "PB13"
                        inpカラー.LB13.Text = TMPFile.Text
                        PB.Image = inpカラー.PB14.Image
                        TMPFile.Text = inpカラー.LB14.Text
                        orgPB.Text = "PB14"

                    Case "PB14"
                        inpカラー.LB14.Text = TMPFile.Text
                        PB.Image = inpカラー.PB15.Image
                        TMPFile.Text = inpカラー.LB15.Text
                        orgPB.Text = "PB15"

                    Case "PB15"
                        inpカラー.LB15.Text = TMPFile.Text
                        PB.Image = inpカラー.PB16.Image
                        TMPFile.Text = inpカラー.LB16.Text
                        orgPB.Text = "PB16"

                    Case "PB16"
                        inpカラー.LB16.Text = TMPFile.Text
                        PB.Image = inpカラー.PB11.Image
                        TMPFile.Text = inpカラー.LB11.Text
                        orgPB.Text = "PB11"

                End Select

            Case "inpカット"
                Select Case orgPB.Text

                    Case "PB11"
                        Inpカット.LB11.Text = TMPFile.Text
                        PB.Image = Inpカット.PB12.Image
                        TMPFile.Text = Inpカット.LB12.Text
                        orgPB.Text = "PB12"

                    Case "PB12"
                        Inpカット.LB12.Text = TMPFile.Text
                        PB.Image = Inpカット.PB13.Image
                        TMPFile.Text = Inpカット.LB13.Text
                        orgPB.Text = "PB13"

                    Case "PB13"
                        Inpカット.LB13.Text = TMPFile.Text
                        PB.Image = Inpカット.PB14.Image
                        TMPFile.Text = Inpカット.LB14.Text
                        orgPB.Text = "PB14"

                    Case "PB14"
                        Inpカット.LB14.Text = TMPFile.Text
                        PB.Image = Inpカット.PB15.Image
                        TMPFile.Text = Inpカット.LB15.Text
                        orgPB.Text = "PB15"

                    Case "PB15"
                        Inpカット.LB15.Text = TMPFile.Text
                        PB.Image = Inpカット.PB16.Image
                        TMPFile.Text = Inpカット.LB16.Text
                        orgPB.Text = "PB16"

                    Case "PB16"
                        Inpカット.LB16.Text = TMPFile.Text
                        PB.Image = Inpカット.PB11.Image
                        TMPFile.Text = Inpカット.LB11.Text
                        orgPB.Text = "PB11"

                End Select

            ' Ten slots, PB1 to PB10, with PB10 wrapping to PB1. The slot being left gets back
            ' both its path and PB's picture, so a rotation shows in its thumbnail. The new slot's
            ' strip turns blue.
            Case "dataJpg"

                Select Case orgPB.Text

                    Case "PB1"
                        DataJpg.LB1.Text = TMPFile.Text
                        DataJpg.PB1.Image = PB.Image
                        PB.Image = DataJpg.PB2.Image
                        TMPFile.Text = DataJpg.LB2.Text
                        DataJpg.UL2.BackColor = Color.Blue
                        orgPB.Text = "PB2"

                    Case "PB2"
                        DataJpg.LB2.Text = TMPFile.Text
                        DataJpg.PB2.Image = PB.Image
                        PB.Image = DataJpg.PB3.Image
                        TMPFile.Text = DataJpg.LB3.Text
                        DataJpg.UL3.BackColor = Color.Blue
                        orgPB.Text = "PB3"

                    Case "PB3"
                        DataJpg.LB3.Text = TMPFile.Text
                        DataJpg.PB3.Image = PB.Image
                        PB.Image = DataJpg.PB4.Image
                        TMPFile.Text = DataJpg.LB4.Text
                        DataJpg.UL4.BackColor = Color.Blue
                        orgPB.Text = "PB4"

                    Case "PB4"
                        DataJpg.LB4.Text = TMPFile.Text
                        DataJpg.PB4.Image = PB.Image
                        PB.Image = DataJpg.PB5.Image
                        TMPFile.Text = DataJpg.LB5.Text
                        DataJpg.UL5.BackColor = Color.Blue
                        orgPB.Text = "PB5"

                    Case "PB5"
                        DataJpg.LB5.Text = TMPFile.Text
                        DataJpg.PB5.Image = PB.Image
                        PB.Image = DataJpg.PB6.Image
                        TMPFile.Text = DataJpg.LB6.Text
                        DataJpg.UL6.BackColor = Color.Blue
                        orgPB.Text = "PB6"

                    Case "PB6"
                        DataJpg.LB6.Text = TMPFile.Text
                        DataJpg.PB6.Image = PB.Image
                        PB.Image = DataJpg.PB7.Image
                        TMPFile.Text = DataJpg.LB7.Text
                        DataJpg.UL7.BackColor = Color.Blue
                        orgPB.Text = "PB7"

                    Case "PB7"
                        DataJpg.LB7.Text = TMPFile.Text
                        DataJpg.PB7.Image = PB.Image
                        PB.Image = DataJpg.PB8.Image
                        TMPFile.Text = DataJpg.LB8.Text
                        DataJpg.UL8.BackColor = Color.Blue
                        orgPB.Text = "PB8"

                    Case "PB8"
                        DataJpg.LB8.Text = TMPFile.Text
                        DataJpg.PB8.Image = PB.Image
                        PB.Image = DataJpg.PB9.Image
                        TMPFile.Text = DataJpg.LB9.Text
                        DataJpg.UL9.BackColor = Color.Blue
                        orgPB.Text = "PB9"

                    Case "PB9"
                        DataJpg.LB9.Text = TMPFile.Text
                        DataJpg.PB9.Image = PB.Image
                        PB.Image = DataJpg.PB10.Image
                        TMPFile.Text = DataJpg.LB10.Text
                        DataJpg.UL10.BackColor = Color.Blue
                        orgPB.Text = "PB10"

                    Case "PB10"
                        DataJpg.LB10.Text = TMPFile.Text
                        DataJpg.PB10.Image = PB.Image
                        PB.Image = DataJpg.PB1.Image
                        TMPFile.Text = DataJpg.LB1.Text
                        DataJpg.UL1.BackColor = Color.Blue
                        orgPB.Text = "PB1"

                End Select
        End Select
        ' This runs after every branch of the Select, including an origin that matches none of
        ' them.
        toRight.Enabled = True
    End Sub

    ''' <summary>
    ''' Makes room for a thumbnail strip along the bottom of カルテ by shrinking this form below its
    ''' starting height MeHeight. The shrink is 55 for the cut strip, 50 for DataJpg, nothing for
    ''' inpパーマ and inpカラー, and 130 for every other origin. The arrow widens to 25 and Timer1 starts;
    ''' its tick runs PB_Click, which narrows the arrows and restores the full height.
    ''' </summary>
    Private Sub ToRight_MouseEnter(sender As Object, e As EventArgs) Handles toRight.MouseEnter
        Select Case orgFrm.Text

            Case "dataカット"
                DataカットPB.Left = 0
                DataカットPB.Width = カルテ.Width - 6
                DataカットPB.Top = カルテ.Height - 88
                CutPBJpg()

                DataカットPB.Show()
                DataカットPB.BringToFront()
                Me.Height = MeHeight - 50 - 5
            Case "dataJpg"

                DataJpg.Left = 0
                DataJpg.Width = カルテ.Width - 6
                DataJpg.Top = カルテ.Height - 108
                DataJpg.Show()
                DataJpg.BringToFront()
                Me.BringToFront()
                Me.Height = MeHeight - 50
                Dim i As Integer
                For i = 1 To 10
                    ' 45 by 45 thumbnails fit the hover strip. The cancel and SAVE handlers set
                    ' them back to 50 by 50.
                    DataJpg.PB(i).Size = New Size(45, 45)
                Next

            Case "inpパーマ"
            Case "inpカラー"
            Case Else
                Me.Height = MeHeight - 100 - 30
        End Select
        toRight.Width = 25
        Timer1.Enabled = True
        Me.BringToFront()
    End Sub

    Private Sub ToLeft_Layout(sender As Object, e As LayoutEventArgs) Handles toLeft.Layout

    End Sub

    ''' <summary>
    ''' Same layout and timer start as ToRight_MouseEnter, triggered from the ◀ strip.
    ''' </summary>
    Private Sub ToLeft_MouseEnter(sender As Object, e As EventArgs) Handles toLeft.MouseEnter

        Select Case orgFrm.Text

            Case "dataカット"
                DataカットPB.Left = 0
                DataカットPB.Width = カルテ.Width - 6
                DataカットPB.Top = カルテ.Height - 88
                CutPBJpg()

                DataカットPB.Show()
                DataカットPB.BringToFront()
                Me.Height = MeHeight - 50 - 5
            Case "dataJpg"

                DataJpg.Left = 0
                DataJpg.Width = カルテ.Width - 6
                DataJpg.Top = カルテ.Height - 108
                DataJpg.Show()
                DataJpg.BringToFront()
                Me.BringToFront()
                Me.Height = MeHeight - 50
                Dim i As Integer
                For i = 1 To 10
                    DataJpg.PB(i).Size = New Size(45, 45)
                Next

            Case "inpパーマ"
            Case "inpカラー"
            Case Else
                Me.Height = MeHeight - 100 - 30

        End Select


        toLeft.Width = 25

        Me.BringToFront()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Widens the arrow as MouseEnter does; PB_Click narrows it back to 5.
    ''' </summary>
    Private Sub ToRight_MouseHover(sender As Object, e As EventArgs) Handles toRight.MouseHover
        toRight.Width = 25

    End Sub

    Private Sub ToRight_MouseLeave(sender As Object, e As EventArgs) Handles toRight.MouseLeave

    End Sub

    Private Sub ToLeft_MouseHover(sender As Object, e As EventArgs) Handles toLeft.MouseHover
        toLeft.Width = 25

    End Sub

    Private Sub ToLeft_MouseLeave(sender As Object, e As EventArgs) Handles toLeft.MouseLeave

    End Sub

    ''' <summary>
    ''' ◀ moves to the previous slot. Unlike ▶, it leaves the button enabled. For DataJpg nothing is
    ''' written back to the slot being left, and input forms get back only that slot's path label.
    ''' </summary>
    Private Sub ToLeft_Click(sender As Object, e As EventArgs) Handles toLeft.Click

        Dim mode As String = orgFrm.Text

        Call ULColorIvory()

        Me.BringToFront()

        Select Case orgFrm.Text

            Case "dataパーマ"

                ' Each case shows the row before PBNum in the same column. From row 1, the column
                ' steps back and row 6 is shown. Worked example: "PB11" gives column 0, which
                ' wraps to 5, so "PB65" is shown. PBNum 0, left by ▶ after row 6, matches no case,
                ' and nothing moves.
                Select Case PBNum

                    Case 1
                        PBIndex -= 1
                        If PBIndex = 0 Then PBIndex = 5
                        PBNum = 6
                        PB.Image = Dataパーマ.PB6(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataパーマ.UL6(PBIndex).BackColor = Color.Blue

                    Case 2
                        PBNum = 1
                        PB.Image = Dataパーマ.PB1(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataパーマ.UL1(PBIndex).BackColor = Color.Blue

                    Case 3
                        PBNum = 2
                        PB.Image = Dataパーマ.PB2(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataパーマ.UL2(PBIndex).BackColor = Color.Blue

                    Case 4
                        PBNum = 3
                        PB.Image = Dataパーマ.PB3(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataパーマ.UL3(PBIndex).BackColor = Color.Blue

                    Case 5
                        PBNum = 4
                        PB.Image = Dataパーマ.PB4(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataパーマ.UL4(PBIndex).BackColor = Color.Blue
                    Case 6
                        PBNum = 5
                        PB.Image = Dataパーマ.PB5(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataパーマ.UL5(PBIndex).BackColor = Color.Blue
                End Select

            Case "dataカラー"
                Select Case PBNum

                    Case 1

                        PBIndex -= 1
                        If PBIndex = 0 Then PBIndex = 5
                        PBNum = 6
                        PB.Image = Dataカラー.PB6(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL6(PBIndex).BackColor = Color.Blue

                    Case 2
                        PBNum = 1
                        PB.Image = Dataカラー.PB1(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL1(PBIndex).BackColor = Color.Blue

                    Case 3
                        PBNum = 2
                        PB.Image = Dataカラー.PB2(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL2(PBIndex).BackColor = Color.Blue

                    Case 4
                        PBNum = 3
                        PB.Image = Dataカラー.PB3(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL3(PBIndex).BackColor = Color.Blue

                    Case 5
                        PBNum = 4
                        PB.Image = Dataカラー.PB4(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL4(PBIndex).BackColor = Color.Blue
                    Case 6
                        PBNum = 5
                        PB.Image = Dataカラー.PB5(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        Dataカラー.UL5(PBIndex).BackColor = Color.Blue
                End Select

            Case "dataカット", "dataカットPB"

                DataカットPB.Show()
                ' Worked examples: "PB11" gives column 0, which becomes 6, and row 0, which wraps
                ' to 5, so "PB56" is shown. "PB31" gives "PB26".
                PBIndex -= 1
                If PBIndex < 1 Then
                    PBIndex = 6
                    PBNum -= 1
                End If
                If PBNum < 1 Then PBNum = 5
                Select Case PBNum
                    Case 1

                        PB.Image = Dataカット.PB1(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL1(PBIndex).BackColor = Color.Blue

                    Case 2

                        PB.Image = Dataカット.PB2(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL2(PBIndex).BackColor = Color.Blue
                    Case 3

                        PB.Image = Dataカット.PB3(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL3(PBIndex).BackColor = Color.Blue
                    Case 4

                        PB.Image = Dataカット.PB4(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL4(PBIndex).BackColor = Color.Blue
                    Case 5

                        PB.Image = Dataカット.PB5(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL5(PBIndex).BackColor = Color.Blue

                    Case 6

                        PB.Image = Dataカット.PB6(PBIndex).Image
                        orgPB.Text = "PB" + PBNum.ToString + PBIndex.ToString
                        DataカットPB.UL6(PBIndex).BackColor = Color.Blue

                End Select

            Case "inpパーマ"
                Select Case orgPB.Text
                    Case "PB11"
                        inpパーマ.LB11.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB16.Image
                        TMPFile.Text = inpパーマ.LB16.Text
                        orgPB.Text = "PB16"

                    Case "PB12"
                        inpパーマ.LB12.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB11.Image
                        TMPFile.Text = inpパーマ.LB11.Text
                        orgPB.Text = "PB11"

                    Case "PB13"
                        inpパーマ.LB13.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB12.Image
                        TMPFile.Text = inpパーマ.LB12.Text
                        orgPB.Text = "PB12"

                    Case "PB14"
                        inpパーマ.LB14.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB13.Image
                        TMPFile.Text = inpパーマ.LB13.Text
                        orgPB.Text = "PB13"

                    Case "PB15"
                        inpパーマ.LB15.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB14.Image
                        TMPFile.Text = inpパーマ.LB14.Text
                        orgPB.Text = "PB14"

                    Case "PB16"
                        inpパーマ.LB16.Text = TMPFile.Text
                        PB.Image = inpパーマ.PB15.Image
                        TMPFile.Text = inpパーマ.LB15.Text
                        orgPB.Text = "PB15"
                End Select

            Case "inpカラー"
                Select Case orgPB.Text

                    Case "PB11"
                        inpカラー.LB11.Text = TMPFile.Text
                        PB.Image = inpカラー.PB16.Image
                        TMPFile.Text = inpカラー.LB16.Text
                        orgPB.Text = "PB16"

                    Case "PB12"
                        inpカラー.LB12.Text = TMPFile.Text
                        PB.Image = inpカラー.PB11.Image
                        TMPFile.Text = inpカラー.LB11.Text
                        orgPB.Text = "PB11"

                    Case "PB13"
                        inpカラー.LB13.Text = TMPFile.Text
                        PB.Image = inpカラー.PB12.Image
                        TMPFile.Text = inpカラー.LB12.Text
                        orgPB.Text = "PB12"

                    Case "PB14"
                        inpカラー.LB14.Text = TMPFile.Text
                        PB.Image = inpカラー.PB13.Image
                        TMPFile.Text = inpカラー.LB13.Text
                        orgPB.Text = "PB13"

                    Case "PB15"
                        inpカラー.LB15.Text = TMPFile.Text
                        PB.Image = inpカラー.PB14.Image
                        TMPFile.Text = inpカラー.LB14.Text
                        orgPB.Text = "PB14"

                    Case "PB16"
                        inpカラー.LB16.Text = TMPFile.Text
                        PB.Image = inpカラー.PB15.Image
                        TMPFile.Text = inpカラー.LB15.Text
                        orgPB.Text = "PB15"

                End Select

            Case "inpカット"

                Select Case orgPB.Text

                    Case "PB11"
                        Inpカット.LB11.Text = TMPFile.Text
                        PB.Image = Inpカット.PB16.Image
                        TMPFile.Text = Inpカット.LB16.Text
                        orgPB.Text = "PB16"

                    Case "PB12"
                        Inpカット.LB12.Text = TMPFile.Text
                        PB.Image = Inpカット.PB11.Image
                        TMPFile.Text = Inpカット.LB11.Text
                        orgPB.Text = "PB11"

                    Case "PB13"
                        Inpカット.LB13.Text = TMPFile.Text
                        PB.Image = Inpカット.PB12.Image
                        TMPFile.Text = Inpカット.LB12.Text
                        orgPB.Text = "PB12"

                    Case "PB14"
                        Inpカット.LB14.Text = TMPFile.Text
                        PB.Image = Inpカット.PB13.Image
                        TMPFile.Text = Inpカット.LB13.Text
                        orgPB.Text = "PB13"

                    Case "PB15"
                        Inpカット.LB15.Text = TMPFile.Text
                        PB.Image = Inpカット.PB14.Image
                        TMPFile.Text = Inpカット.LB14.Text
                        orgPB.Text = "PB14"

                    Case "PB16"
                        Inpカット.LB16.Text = TMPFile.Text
                        PB.Image = Inpカット.PB15.Image
                        TMPFile.Text = Inpカット.LB15.Text
                        orgPB.Text = "PB15"

                End Select

            ' Ten slots, with PB1 wrapping to PB10. The slot being left keeps whatever picture and
            ' path it already had.
            Case "dataJpg"

                Select Case orgPB.Text

                    Case "PB2"
                        PB.Image = DataJpg.PB1.Image
                        TMPFile.Text = DataJpg.LB1.Text
                        DataJpg.UL1.BackColor = Color.Blue
                        orgPB.Text = "PB1"

                    Case "PB3"
                        PB.Image = DataJpg.PB2.Image
                        TMPFile.Text = DataJpg.LB2.Text
                        DataJpg.UL2.BackColor = Color.Blue
                        orgPB.Text = "PB2"

                    Case "PB4"
                        PB.Image = DataJpg.PB3.Image
                        TMPFile.Text = DataJpg.LB3.Text
                        DataJpg.UL3.BackColor = Color.Blue
                        orgPB.Text = "PB3"

                    Case "PB5"
                        PB.Image = DataJpg.PB4.Image
                        TMPFile.Text = DataJpg.LB4.Text
                        DataJpg.UL4.BackColor = Color.Blue
                        orgPB.Text = "PB4"

                    Case "PB6"
                        PB.Image = DataJpg.PB5.Image
                        TMPFile.Text = DataJpg.LB5.Text
                        DataJpg.UL5.BackColor = Color.Blue
                        orgPB.Text = "PB5"

                    Case "PB7"
                        PB.Image = DataJpg.PB6.Image
                        TMPFile.Text = DataJpg.LB6.Text
                        DataJpg.UL6.BackColor = Color.Blue
                        orgPB.Text = "PB6"

                    Case "PB8"
                        PB.Image = DataJpg.PB7.Image
                        TMPFile.Text = DataJpg.LB7.Text
                        DataJpg.UL7.BackColor = Color.Blue
                        orgPB.Text = "PB7"

                    Case "PB9"
                        PB.Image = DataJpg.PB8.Image
                        TMPFile.Text = DataJpg.LB8.Text
                        DataJpg.UL8.BackColor = Color.Blue
                        orgPB.Text = "PB8"

                    Case "PB10"
                        PB.Image = DataJpg.PB9.Image
                        TMPFile.Text = DataJpg.LB9.Text
                        DataJpg.UL9.BackColor = Color.Blue
                        orgPB.Text = "PB9"
                    Case "PB1"
                        PB.Image = DataJpg.PB10.Image
                        TMPFile.Text = DataJpg.LB10.Text
                        DataJpg.UL10.BackColor = Color.Blue
                        orgPB.Text = "PB10"

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Parses the row from the third character and the column from the fourth; Val gives 0 for a
    ''' non-digit. A name that is too short makes Substring throw, and the empty Catch leaves that
    ''' value unchanged. So "PB3" sets PBNum to 3 and keeps PBIndex, and "PB10" gives PBNum 1 and
    ''' PBIndex 0.
    ''' </summary>
    Private Sub orgPB_TextChanged(sender As Object, e As EventArgs) Handles orgPB.TextChanged
        Try
            PBNum = Val(orgPB.Text.Substring(2, 1))
        Catch ex As Exception

        End Try

        Try
            PBIndex = Val(orgPB.Text.Substring(3, 1))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Turning the timer off after the one call means each hover restores the form once, after the
    ''' timer's interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        PB_Click(Nothing, Nothing)

        Timer1.Enabled = False
    End Sub

End Class
