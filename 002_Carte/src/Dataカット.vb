''' <summary>
''' Shows one cut record in row 1 of the labels 日付1 through メモ1 and a grid of pictures PB11 through
''' PB56, and sends the user's actions on to other forms. Load gathers the designer controls into
''' shared arrays indexed from 1, so other code can reach them through the class. The buttons open
''' Inpカット for a new entry (記入) or for editing row 1 (修正), repeat row 1 through レジ金額登録 and
''' CutDataSame, or delete it through CutDataDel, and カルテ is disabled during those calls. Clicking a
''' picture opens Inpスタイル, and dropping a file on PB11 through PB16 loads it as an image and saves
''' it through SavedataCutPic.
''' </summary>
Public Class Dataカット
    ''' <summary>
    ''' Shared label arrays filled in Load. Index 0 is never used, and only indices 1 to 5 are
    ''' assigned, so index 6 stays Nothing.
    ''' </summary>
    Public Shared c_date() As Label
    Public Shared 主担当() As Label
    Public Shared style() As Label
    Public Shared 項目() As Label
    Public Shared kingaku() As Label
    Public Shared memo() As Label

    ''' <summary>
    ''' Shared picture-box arrays, one per grid row. Load fills indices 1 to 6 of PB1 through PB5,
    ''' and never assigns PB6.
    ''' </summary>
    Public Shared PB1() As PictureBox
    Public Shared PB2() As PictureBox
    Public Shared PB3() As PictureBox
    Public Shared PB4() As PictureBox
    Public Shared PB5() As PictureBox
    Public Shared PB6() As PictureBox

    Private Sub Dataカット_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PB11.AllowDrop = True
        PB12.AllowDrop = True
        PB13.AllowDrop = True
        PB14.AllowDrop = True
        PB15.AllowDrop = True
        PB16.AllowDrop = True


        ReDim c_date(6)
        ReDim 主担当(6)
        ReDim style(6)
        ReDim 項目(6)
        ReDim kingaku(6)
        ReDim memo(6)
        ReDim PB1(6)
        ReDim PB2(6)
        ReDim PB3(6)
        ReDim PB4(6)
        ReDim PB5(6)
        ReDim PB6(6)

        c_date(1) = 日付1
        c_date(2) = 日付2
        c_date(3) = 日付3
        c_date(4) = 日付4
        c_date(5) = 日付5

        主担当(1) = 担当1
        主担当(2) = 担当2
        主担当(3) = 担当3
        主担当(4) = 担当4
        主担当(5) = 担当5

        style(1) = スタイル1
        style(2) = スタイル2
        style(3) = スタイル3
        style(4) = スタイル4
        style(5) = スタイル5

        項目(1) = 項目1
        項目(2) = 項目2
        項目(3) = 項目3
        項目(4) = 項目4
        項目(5) = 項目5

        kingaku(1) = 金額1
        kingaku(2) = 金額2
        kingaku(3) = 金額3
        kingaku(4) = 金額4
        kingaku(5) = 金額5

        memo(1) = メモ1
        memo(2) = メモ2
        memo(3) = メモ3
        memo(4) = メモ4
        memo(5) = メモ5
        PB1(1) = PB11
        PB1(2) = PB12
        PB1(3) = PB13
        PB1(4) = PB14
        PB1(5) = PB15
        PB1(6) = PB16


        ' Every index from 1 to 6 must already be assigned before this loop runs, or setting
        ' AllowDrop throws a NullReferenceException. These boxes are also listed in PB_Click's
        ' Handles clause, so one click runs both PB_Click and the handler added here.
        For I = 1 To PB1.Length - 1
            PB1(I).AllowDrop = True
            AddHandler PB1(I).Click, AddressOf PB1_Click
        Next
        PB2(1) = PB21
        PB2(2) = PB22
        PB2(3) = PB23
        PB2(4) = PB24
        PB2(5) = PB25
        PB2(6) = PB26

        For I = 1 To PB2.Length - 1
            PB2(I).AllowDrop = True
            AddHandler PB2(I).Click, AddressOf PB2_Click
        Next
        PB3(1) = PB31
        PB3(2) = PB32
        PB3(3) = PB33
        PB3(4) = PB34
        PB3(5) = PB35
        PB3(6) = PB36

        For I = 1 To PB3.Length - 1
            PB3(I).AllowDrop = True
            AddHandler PB3(I).Click, AddressOf PB3_Click
        Next
        PB4(1) = PB41
        PB4(2) = PB42
        PB4(3) = PB43
        PB4(4) = PB44
        PB4(5) = PB45
        PB4(6) = PB46

        For I = 1 To PB4.Length - 1
            PB4(I).AllowDrop = True
            AddHandler PB4(I).Click, AddressOf PB4_Click
        Next
        PB5(1) = PB51
        PB5(2) = PB52
        PB5(3) = PB53
        PB5(4) = PB54
        PB5(5) = PB55
        PB5(6) = PB56


        For I = 1 To PB5.Length - 1
            PB5(I).AllowDrop = True
            AddHandler PB5(I).Click, AddressOf PB5_Click
        Next
    End Sub

    ''' <summary>
    ''' Opens Inpカット in 記入 mode for a new record, and this form hides itself until that form is
    ''' done.
    ''' </summary>
    Private Sub 記入_Click(sender As Object, e As EventArgs) Handles TSL.Click, TSR.Click, Title.Click, Kinyuu.Click
        Inpカット.修正フラグ.Text = "記入"
        カルテ.KanaKey.Enabled = True
        Inpカット.Show()
        ' Puts inpかな 10 pixels to the right of Inpカット, level with its top.
        inpかな.Top = Inpカット.Top
        inpかな.Left = Inpカット.Left + Inpカット.Width + 10
        ' Clears the six images and path labels so the new entry does not show pictures left over
        ' from an earlier record.
        Inpカット.PB11.Image = Nothing
        Inpカット.PB12.Image = Nothing
        Inpカット.PB13.Image = Nothing
        Inpカット.PB14.Image = Nothing
        Inpカット.PB15.Image = Nothing
        Inpカット.PB16.Image = Nothing


        Inpカット.LB11.Text = ""
        Inpカット.LB12.Text = ""
        Inpカット.LB13.Text = ""
        Inpカット.LB14.Text = ""
        Inpカット.LB15.Text = ""
        Inpカット.LB16.Text = ""

        Inpカット.TopMost = True
        Inpカット.主担当.Focus()
        Me.Hide()

    End Sub

    Private Sub 同じ_Click(sender As Object, e As EventArgs) Handles SameAs.Click
        カルテ.Enabled = False
        ' CDate throws when 日付1 is empty. Val returns 0 for text without a leading number, so
        ' "abc" becomes 0. The exception is swallowed and CutDataSame still runs.
        Try
            レジ金額登録(CDate(日付1.Text), CInt(Val(項目1.Text)), CInt(Val(金額1.Text)), 担当1.Text)
        Catch ex As Exception

        End Try

        CutDataSame()

        カルテ.Enabled = True
    End Sub

    Private Sub PB1_Click(sender As Object, e As EventArgs)
        Dim cnt As Integer = 0

        ' Looks through the characters of Me.Name, starting at index 1, for one equal to the
        ' sender. cnt stays 0 unless a match is found, and 0 skips the preview.
        For I = 1 To Me.Name.Length - 1
            If Me.Name(I).Equals(sender) Then
                cnt = I
                Exit For
            End If
        Next
        If cnt > 0 Then
            ' Shows the picture read-only, with READ, SAVE and クリア hidden, whereas PB_Click shows
            ' those buttons.
            Inpスタイル.PB.Image = PB1(cnt).Image

            Inpスタイル.READ.Visible = False
            Inpスタイル.SAVE.Visible = False
            Inpスタイル.クリア.Visible = False
            Inpスタイル.Show()
        End If
    End Sub
    ''' <summary>
    ''' PB2_Click through PB6_Click differ from PB1_Click only in which array the image is taken
    ''' from.
    ''' </summary>
    Private Sub PB2_Click(sender As Object, e As EventArgs)
        Dim cnt As Integer = 0

        For I = 1 To Me.Name.Length - 1
            If Me.Name(I).Equals(sender) Then
                cnt = I
                Exit For
            End If
        Next
        If cnt > 0 Then
            Inpスタイル.PB.Image = PB2(cnt).Image

            Inpスタイル.READ.Visible = False
            Inpスタイル.SAVE.Visible = False
            Inpスタイル.クリア.Visible = False
            Inpスタイル.Show()
        End If
    End Sub
    Private Sub PB3_Click(sender As Object, e As EventArgs)
        Dim cnt As Integer = 0

        For I = 1 To Me.Name.Length - 1
            If Me.Name(I).Equals(sender) Then
                cnt = I
                Exit For
            End If
        Next
        If cnt > 0 Then
            Inpスタイル.PB.Image = PB3(cnt).Image

            Inpスタイル.READ.Visible = False
            Inpスタイル.SAVE.Visible = False
            Inpスタイル.クリア.Visible = False
            Inpスタイル.Show()
        End If
    End Sub
    Private Sub PB4_Click(sender As Object, e As EventArgs)
        Dim cnt As Integer = 0

        For I = 1 To Me.Name.Length - 1
            If Me.Name(I).Equals(sender) Then
                cnt = I
                Exit For
            End If
        Next
        If cnt > 0 Then
            Inpスタイル.PB.Image = PB4(cnt).Image

            Inpスタイル.READ.Visible = False
            Inpスタイル.SAVE.Visible = False
            Inpスタイル.クリア.Visible = False
            Inpスタイル.Show()
        End If
    End Sub
    Private Sub PB5_Click(sender As Object, e As EventArgs)
        Dim cnt As Integer = 0

        For I = 1 To Me.Name.Length - 1
            If Me.Name(I).Equals(sender) Then
                cnt = I
                Exit For
            End If
        Next
        If cnt > 0 Then
            Inpスタイル.PB.Image = PB5(cnt).Image

            Inpスタイル.READ.Visible = False
            Inpスタイル.SAVE.Visible = False
            Inpスタイル.クリア.Visible = False
            Inpスタイル.Show()
        End If
    End Sub
    Private Sub PB6_Click(sender As Object, e As EventArgs)
        Dim cnt As Integer = 0

        For I = 1 To Me.Name.Length - 1
            If Me.Name(I).Equals(sender) Then
                cnt = I
                Exit For
            End If
        Next
        If cnt > 0 Then
            Inpスタイル.PB.Image = PB6(cnt).Image

            Inpスタイル.READ.Visible = False
            Inpスタイル.SAVE.Visible = False
            Inpスタイル.クリア.Visible = False
            Inpスタイル.Show()
        End If
    End Sub

    Private Sub 削除_Click(sender As Object, e As EventArgs) Handles DeleteOne.Click
        ' Case Else leaves Mess as an earlier handler set it, so a language not listed here reuses
        ' whatever message was shown last.
        Select Case My.Settings.Language
            Case "English"
                Mess = "Do you delete the most recent data?"
            Case "中国"
                Mess = "删除直近的数据吗？"
            Case "한국어"
                Mess = "바로 옆의 데이터를 삭제합니까?"
            Case "Deutsch"
                Mess = "Löschen Sie die neusten Daten?"
            Case "français"
                Mess = "Cancella i dati più recenti?"
            Case "日本語"
                Mess = "直近のデータを削除しますか？"
            Case Else
        End Select
        Dim ret As Integer = MsgBox(Mess, MsgBoxStyle.OkCancel)
        ' Only OK goes on to the delete. Cancel leaves the record as it is.
        If ret = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        カルテ.Enabled = False
        CutDataDel()
        カルテ.Enabled = True
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub
    ''' <summary>
    ''' Handles every grid picture. It puts the form name and box name into Inpスタイル's orgFrm and
    ''' orgPB labels and sets frgRireki before showing DataカットPB and Inpスタイル.
    ''' </summary>
    Private Sub PB_Click(sender As Object, e As EventArgs) Handles PB25.Click,
        PB26.Click, PB42.Click, PB43.Click, PB44.Click, PB45.Click, PB46.Click, PB52.Click, PB53.Click, PB54.Click, PB55.Click, PB56.Click, PB31.Click, PB32.Click, PB33.Click, PB34.Click, PB35.Click, PB36.Click, PB11.Click, PB12.Click, PB13.Click, PB14.Click, PB15.Click, PB16.Click, PB21.Click, PB22.Click, PB23.Click, PB24.Click, PB51.Click, PB41.Click
        Dim myPB As PictureBox
        myPB = CType(sender, PictureBox)
        Inpスタイル.orgFrm.Text = Me.Name
        Inpスタイル.orgPB.Text = myPB.Name
        Inpスタイル.PB.Image = myPB.Image

        Inpスタイル.READ.Visible = True
        Inpスタイル.SAVE.Visible = True
        Inpスタイル.dataform表示.Visible = True
        Inpスタイル.クリア.Visible = True
        frgRireki = True
        DataカットPB.Show()
        Inpスタイル.ULColorIvory()
        ' DataカットPB lines up with this form's left edge and is 6 pixels narrower than カルテ. Its Top
        ' comes from カルテ's height, so a 900-pixel-high カルテ gives Top 812.
        DataカットPB.Left = Me.Left
        DataカットPB.Width = カルテ.Width - 6
        DataカットPB.Top = カルテ.Height - 88
        Inpスタイル.Show()

    End Sub
    Private Sub PB_DragDrop(sender As Object, e As DragEventArgs) Handles PB11.DragDrop, PB12.DragDrop, PB13.DragDrop, PB14.DragDrop, PB15.DragDrop, PB16.DragDrop
        Select Case My.Settings.Language
            Case "English"
                Mess = "Please fill in a date."
            Case "中国"
                Mess = "请填写日期。"
            Case "한국어"
                Mess = "일자를 기입해 주세요."
            Case "Deutsch"
                Mess = "Füllen Sie bitte ein Datum aus."
            Case "français"
                Mess = "Remplissez-vous s'il vous plaît dans une date."
            Case "日本語"
                Mess = "日付を記入してください。"
            Case Else
        End Select
        ' A drop is refused with the message while 日付1 is empty, so no picture is saved without a
        ' date.
        If Len(日付1.Text) = 0 Then
            MsgBox(Mess)
            Exit Sub
        End If
        Dim cnt As Integer = 0

        ' Finds which box in the first row received the drop, so a drop on PB13 gives cnt 3.
        For I = 1 To PB1.Length - 1
            If PB1(I).Equals(sender) Then
                cnt = I
                Exit For
            End If
        Next
        If cnt > 0 Then

            Dim myPB As PictureBox
            myPB = CType(sender, PictureBox)

            ' Only the first of the dropped files is used, and its path is kept in LB11 whichever
            ' of the six boxes received it.
            LB11.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB11.Text)

            ' Image.FromFile keeps the file open for as long as the image is in use. A file that is
            ' not an image shows the message and nothing is saved.
            Try
                PB1(cnt).Image = System.Drawing.Image.FromFile(LB11.Text)
            Catch ex As Exception
                MsgBox(ex.Message) : Exit Sub
            End Try
            Debug.Print(myPB.Name)
        End If
        Debug.Print(LB11.Text)
        ' The save key is "1" followed by the column index, so a drop on PB13 saves under "13".
        SavedataCutPic("1" & cnt.ToString)
    End Sub

    Private Sub PB1_DragEnter(sender As Object, e As DragEventArgs) Handles PB11.DragEnter, PB12.DragEnter, PB13.DragEnter, PB14.DragEnter, PB15.DragEnter, PB16.DragEnter

        ' Allows Copy only for file drops and None for anything else, so PB_DragDrop only receives
        ' data in FileDrop format.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Fills Inpカット in 修正 mode with the values of row 1 and the six pictures, so that the record
    ''' can be edited.
    ''' </summary>
    Private Sub 修正_Click(sender As Object, e As EventArgs) Handles Syuusei.Click

        Inpカット.Left = Me.Left
        Inpカット.Top = Me.Top
        カルテ.Enabled = False
        inpかな.Top = Inpカット.Top
        inpかな.Left = Inpカット.Left + Inpカット.Width + 10
        Inpカット.修正フラグ.Text = "修正"
        ' An exception partway through skips the remaining copies, but Inpカット is still shown with
        ' whatever was copied.
        Try
            ' The date is only copied when it is present, because CDate("") throws.
            If 日付1.Text <> "" Then Inpカット.Hiduke.Value = CDate(日付1.Text)
            Inpカット.主担当.Text = 担当1.Text
            Inpカット.スタイル.Text = スタイル1.Text
            Inpカット.Kingaku.Text = 金額1.Text
            Inpカット.レジ項目.Text = 項目1.Text
            Inpカット.メモ.Text = メモ1.Text
            Inpカット.LB11.Text = LB11.Text
            Inpカット.LB12.Text = LB12.Text
            Inpカット.LB13.Text = LB13.Text
            Inpカット.LB14.Text = LB14.Text
            Inpカット.LB15.Text = LB15.Text
            Inpカット.LB16.Text = LB16.Text
            Inpカット.PB11.Image = PB11.Image
            Inpカット.PB12.Image = PB12.Image
            Inpカット.PB13.Image = PB13.Image
            Inpカット.PB14.Image = PB14.Image
            Inpカット.PB15.Image = PB15.Image
            Inpカット.PB16.Image = PB16.Image


        Catch ex As Exception

        End Try

        カルテ.Enabled = True
        Inpカット.Show()
    End Sub

    Private Sub GroupBox3_Enter(sender As Object, e As EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub GroupBox5_Enter(sender As Object, e As EventArgs) Handles GroupBox5.Enter

    End Sub
End Class
