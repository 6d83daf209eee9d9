''' <summary>
''' A WinForms form for entering one cut record: a date, 主担当, スタイル, レジ項目, an amount, a memo and up
''' to six pictures dropped as files onto PB11–PB16. The hidden text box obj names the field being
''' edited; Obj_TextChanged copies that name to TxtBox, inpかな and frm候補. The grid DGV lists
''' candidates for that field, and a row click copies the row into the field or, in delete or edit
''' mode, works on the Candidates database table named by obj. Saving writes the values into row 1
''' of Dataカット (shifting older rows down for a new entry), then calls カットデータ保存, カットデータ表示, レジ金額登録 and
''' 候補保存 in that order, and disposes the form.
''' </summary>
Public Class Inpカット
    Private Sub Inpカット_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
    Private Sub Inpカット_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens over the same screen position as Dataカット, the same place フロート_Click snaps
        ' it back to when it is fixed again.
        Me.Top = Dataカット.Top
        Me.Left = Dataカット.Left
        'フォームのDrag＆Dropを許可する
        PB11.AllowDrop = True
        ' AllowDrop must be True on each picture box, or its DragEnter and DragDrop handlers never
        ' run.
        PB12.AllowDrop = True
        PB13.AllowDrop = True
        PB14.AllowDrop = True
        PB15.AllowDrop = True
        PB16.AllowDrop = True
        ''******************************************************
        ''　データグリッドビュー特性
        ''******************************************************
        Me.DGV.AllowUserToResizeColumns = False 'ユーザーによる列幅の変更を不許可
        Me.DGV.AllowUserToResizeRows = False    'ユーザーによる行の高さの変更を不許可
        ' This covers only the columns that exist when the form loads.
        For Each c As DataGridViewColumn In Me.DGV.Columns
            'ユーザーによる列の並び替えを不許可（プログラムでのソートは可）
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ''******************************************************
        inpかな.Frm.Text = Me.Name
        DGV行高(DGV)
        項目呼出()
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Fills the 項目 list from Koumoku.dat, one Shift_JIS line per entry, numbered from 1 up to
    ''' KaikeiKoumokuMax. If the file has fewer lines than KaikeiKoumokuMax, reader(i - 1) throws
    ''' once the lines run out, Message_Show reports it, and the entries added so far stay. A
    ''' missing file throws before Clear, so the old entries remain.
    ''' </summary>
    Private Sub 項目呼出()
        Dim path As String = SetteiDir & "Koumoku.dat"
        Try
            ' Creates SetteiDir when it is absent and does nothing when it exists. Any error is
            ' ignored, so a bad path only shows up when the read below reports it.
            Dim di As System.IO.DirectoryInfo = _
                System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception
        End Try
        Try

            '文字コードを指定する
            Dim enc As System.Text.Encoding =
                System.Text.Encoding.GetEncoding("shift_jis")
            Dim reader As String() = System.IO.File.ReadAllLines(path, enc)
            ' Clear runs only after the whole file has been read, so a read error never leaves the
            ' list half-cleared.
            Me.項目.Items.Clear()
            For i As Integer = 1 To KaikeiKoumokuMax
                ' Str puts a leading space before a positive number and Trim removes it, so for i
                ' = 3 and a third line "X" the entry is "3:X".
                Me.項目.Items.Add(Trim(Str(i)) & ":" & reader(i - 1))
            Next
        Catch ex As Exception
            Message_Show("会計項目呼出 ■　" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all six picture boxes; sender tells which one was clicked.
    ''' </summary>
    Private Sub PB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PB11.Click, PB12.Click, PB13.Click, PB14.Click, PB15.Click, PB16.Click
        Dim orgPB As PictureBox = CType(sender, PictureBox)
        ' inpスタイル gets this form's name and the clicked box's name, along with that box's current
        ' image.
        inpスタイル.orgFrm.Text = Me.Name
        inpスタイル.orgPB.Text = orgPB.Name

        inpスタイル.PB.Image = orgPB.Image
        inpスタイル.TMPFile.Text = orgPB.Name
        inpスタイル.READ.Visible = True
        inpスタイル.SAVE.Visible = True
        inpスタイル.クリア.Visible = True
        ' Before showing inpスタイル, its READ, SAVE and クリア buttons are made visible and its NoSave
        ' button is relabelled 閉じる.
        inpスタイル.NoSave.Text = "閉じる"
        inpスタイル.Show()
    End Sub
    Private Sub PB11_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB11.DragDrop
        ' DropされたものがFile以外には何もしない
        Dim orgPB As PictureBox = CType(sender, PictureBox)
        ' Only the first path of a multi-file drop is used. LB11 keeps that path, and CreateImage
        ' turns it into the shown image.
        LB11.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        Debug.Print(LB11.Text)
        PB11.Image = CreateImage(LB11.Text)
        ' メッセージをファイル名で置き換える
    End Sub
    ''' <summary>
    ''' Drop is accepted only for file lists, so the matching DragDrop handler runs only when
    ''' FileDrop data is present.
    ''' </summary>
    Private Sub PB11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB11.DragEnter
        ' ファイルのドラッグのみ許容
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            ' ドラッグ＆ドロップ以外のものの場合はエフェクト無し、に設定
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Same as PB11_DragDrop, but for slot 12 with its label LB12.
    ''' </summary>
    Private Sub PB12_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB12.DragDrop
        ' DropされたものがFile以外には何もしない
        LB12.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        PB12.Image = CreateImage(LB12.Text)
        Debug.Print(LB12.Text)
        ' メッセージをファイル名で置き換える
    End Sub
    Private Sub PB12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB12.DragEnter
        ' ファイルのドラッグのみ許容
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            ' ドラッグ＆ドロップ以外のものの場合はエフェクト無し、に設定
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub PB13_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB13.DragDrop
        ' DropされたものがFile以外には何もしない
        LB13.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        PB13.Image = CreateImage(LB13.Text)
        Debug.Print(LB13.Text)
        ' メッセージをファイル名で置き換える
    End Sub
    Private Sub PB13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB13.DragEnter
        ' ファイルのドラッグのみ許容
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            ' ドラッグ＆ドロップ以外のものの場合はエフェクト無し、に設定
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub PB14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB14.DragDrop
        ' DropされたものがFile以外には何もしない
        LB14.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        PB14.Image = CreateImage(LB14.Text)
        Debug.Print(LB14.Text)
        ' メッセージをファイル名で置き換える
    End Sub
    Private Sub PB14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB14.DragEnter
        ' ファイルのドラッグのみ許容
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            ' ドラッグ＆ドロップ以外のものの場合はエフェクト無し、に設定
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub PB15_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB15.DragDrop
        ' DropされたものがFile以外には何もしない
        LB15.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        PB15.Image = CreateImage(LB15.Text)
        Debug.Print(LB15.Text)
        ' メッセージをファイル名で置き換える
    End Sub
    Private Sub PB15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB15.DragEnter
        ' ファイルのドラッグのみ許容
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            ' ドラッグ＆ドロップ以外のものの場合はエフェクト無し、に設定
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub PB16_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB16.DragDrop
        ' DropされたものがFile以外には何もしない
        LB16.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
        PB16.Image = CreateImage(LB16.Text)
        Debug.Print(LB16.Text)
        ' メッセージをファイル名で置き換える
    End Sub
    Private Sub PB16_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PB16.DragEnter
        ' ファイルのドラッグのみ許容
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            ' ドラッグ＆ドロップ以外のものの場合はエフェクト無し、に設定
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Toggles the form between movable and fixed. The caption "移動" switches it to a movable tool
    ''' window and relabels the button 固定. Any other caption snaps the form back over Dataカット,
    ''' removes the border and restores the label 移動.
    ''' </summary>
    Private Sub フロート_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles フロート.Click
        Select Case フロート.Text
            Case "移動"
                FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
                フロート.Text = "固定"
                Exit Sub
            Case Else
        End Select
        ' Reached only for a caption other than 移動; the 移動 case exits before this point.
        Me.Top = Dataカット.Top
        Me.Left = Dataカット.Left
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        フロート.Text = "移動"
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub
    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

    End Sub

    Private Sub 前回と同じToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 前回と同じToolStripMenuItem.Click

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 前回と同じToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 前回と同じToolStripMenuItem1.Click

    End Sub

    Private Sub 一つ削除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 一つ削除ToolStripMenuItem.Click

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 記入完了ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記入完了ToolStripMenuItem.Click

    End Sub

    Private Sub カットの記入ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub データの保存ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 中止ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub

    Private Sub 前回と同じToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 一つ削除ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' The save handler. Its order matters: pictures first, then Dataカット rows, then カットデータ保存, then
    ''' カットデータ表示, then レジ金額登録, which reads the refreshed fields.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles 保存.Click
        保存.Enabled = False
        DataMess.Mess2.Text = "データを保存しています。"
        DataMess.Show()
        inpかな.Hide()
        Call CreateCutJpgDir()
        Dim CurrentDir As String = ""
        ' 修正フラグ picks the mode. "記入" adds a new record, so pictures are numbered, saved and the
        ' history shifts down. "修正" only saves pictures and row 1 is overwritten in place. Any
        ' other value does neither, but row 1 is still overwritten.
        Select Case 修正フラグ.Text
            Case "記入"
                Call IncCutPic()
                Call SaveInpCutPic()
                Dim i As Integer
                ' The rows shift from the bottom up: 4→5, 3→4, 2→3, 1→2. Each row is read before
                ' it is overwritten. Running upward would copy row 1 into every row. Whatever row
                ' 5 held before is dropped.
                For i = 5 To 2 Step -1
                    My.Application.DoEvents()
                    Dataカット.c_date(i).Text = Dataカット.c_date(i - 1).Text
                    Dataカット.主担当(i).Text = Dataカット.主担当(i - 1).Text
                    Dataカット.style(i).Text = Dataカット.style(i - 1).Text
                    Dataカット.項目(i).Text = Dataカット.項目(i - 1).Text
                    Dataカット.kingaku(i).Text = Dataカット.kingaku(i - 1).Text
                    Dataカット.memo(i).Text = Dataカット.memo(i - 1).Text

                Next
                My.Application.DoEvents()
                ' Clears all six picture boxes in rows 1–5. An error in one row is only printed,
                ' and the loop goes on to the next row.
                For i = 1 To 5
                    Try
                        Dataカット.PB1(i).Image = Nothing
                        Dataカット.PB2(i).Image = Nothing
                        Dataカット.PB3(i).Image = Nothing
                        Dataカット.PB4(i).Image = Nothing
                        Dataカット.PB5(i).Image = Nothing
                        Dataカット.PB6(i).Image = Nothing
                    Catch ex As Exception
                        Debug.Print(ex.Message)
                    End Try
                Next
            Case "修正"
                Call SaveInpCutPic()
        End Select
        ' Row 1 receives the form's values with surrounding spaces trimmed. The date goes in as
        ' text converted from a Date.
        Dataカット.c_date(1).Text = Hiduke.Value.Date
        Dataカット.主担当(1).Text = Trim(主担当.Text)
        Dataカット.style(1).Text = Trim(スタイル.Text)
        Dataカット.項目(1).Text = Trim(レジ項目.Text)
        Dataカット.kingaku(1).Text = Trim(Kingaku.Text)
        Dataカット.memo(1).Text = Trim(メモ.Text)
        ' Data forms are disabled and the cursor shows waiting while saving and redisplaying. They
        ' are enabled again after the form is hidden.
        Cursor = Cursors.WaitCursor
        dataForm_Enabled_False()
        My.Application.DoEvents()
        ' Drops inpスタイル's reference to the last shown picture before the data is written.
        inpスタイル.PB.Image = Nothing
        ' カットデータ表示 must follow カットデータ保存, because レジ金額登録 below reads the fields it refreshes.
        Call カットデータ保存()
        My.Application.DoEvents()
        Call カットデータ表示()
        My.Application.DoEvents()
        Try
            ' This reads the 日付1/項目1/金額1/担当1 fields, so it must run after カットデータ表示 has refreshed
            ' them. A register error is shown and the rest of the save still runs.
            Call レジ金額登録(CDate(dataカット.日付1.Text), Val(dataカット.項目1.Text), Val(dataカット.金額1.Text), dataカット.担当1.Text)
        Catch ex As Exception
            Message_Show("レジ金額登録 ■　" & ex.Message)
        End Try
        レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), 0)
        ' The style, with its register item and amount, is stored as a candidate for later lists.
        ' An error here is only printed and does not stop the save.
        Try
            候補保存(スタイル.Text, "スタイル", レジ項目.Text, Val(Kingaku.Text))
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Cursor = Cursors.Default
        ' The form is disposed here, so the next Load sets up a new instance and reloads the 項目
        ' list.
        Me.Hide()
        Me.Dispose()
        dataForm_Enabled_True()
        Dataカット.Show()
        inpかな.Hide()
        DataMess.Hide()
        DataMess.Mess2.Text = "しばらくお待ちください。"
        データクリア_Click(Nothing, Nothing)
        保存.Enabled = True
    End Sub
    ''' <summary>
    ''' Repeats the latest record. The register amount is taken from Dataカット's current row 1 fields,
    ''' then CutDataSame runs.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 同じ.Click
        ' On Error Resume Next lets every later step run even when one throws, for example when
        ' 日付1 holds no valid date.
        On Error Resume Next
        inpかな.Hide()
        Call レジ金額登録(CDate(dataカット.日付1.Text), Val(dataカット.項目1.Text), Val(dataカット.金額1.Text), dataカット.担当1.Text)
        レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), 0)
        ' CutDataSame runs after the register update and before the form is closed.
        CutDataSame()
        Me.Hide()
        Me.Dispose()
        dataForm_Enabled_True()
        Dataカット.Show()
    End Sub

    ''' <summary>
    ''' Deletes the latest record after an OK/Cancel prompt. Cancel returns before anything changes.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除.Click
        Dim Msg As Integer = MsgBox("直近のデータを削除しますか？", vbOKCancel)
        If Msg = vbCancel Then Exit Sub
        Me.Hide()
        Me.Dispose()
        My.Application.DoEvents()
        ' CutDataDel runs only after this form is hidden and disposed, with DoEvents before and
        ' after so the screen updates.
        CutDataDel()
        My.Application.DoEvents()
        dataForm_Enabled_True()
        Dataカット.Show()
    End Sub

    Private Sub LB11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB11.Click

    End Sub

    ''' <summary>
    ''' Cancels the entry: fields and pictures are cleared, the data forms are enabled again, and
    ''' the form is disposed without saving.
    ''' </summary>
    Private Sub 中止_Click(sender As Object, e As EventArgs) Handles 中止.Click
        データクリア_Click(Nothing, Nothing)
        dataForm_Enabled_True()
        inpかな.Hide()
        Me.Hide()
        Me.Dispose()
        Dataカット.Show()
    End Sub

    Private Sub MenuStrip2_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    ''' <summary>
    ''' What a row click does depends on the toolbar state. If DGV削除 reads "[削除]", the candidate is
    ''' deleted. If DGV編集 reads "[編集]", it is loaded for editing. Otherwise the row's values are
    ''' copied into the field named by obj.Text.
    ''' </summary>
    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        '*************************************************************
        '　行をクリックすると値が表示欄にコピーされる
        '*************************************************************
        If (e.RowIndex < 0) Then Exit Sub
        ' Clicks on the header row give RowIndex -1 and are ignored above. The grid stays disabled
        ' while the click is handled and is enabled again on the cancel path and at the end.
        DGV.Enabled = False
        Dim ItMe As String = ""
        Dim ItYo As String = ""
        Dim ItGa As String = ""
        Dim cs1() As Control

        Try
            ' Reads up to three columns from the clicked row. A cell whose Value is Nothing throws
            ' in ToString, and the catch leaves that value and the later ones as "". With a
            ' one-column grid, ItYo and ItGa stay "".
            If DGV.ColumnCount > 0 Then ItMe = DGV.Item(0, e.RowIndex).Value.ToString
            If DGV.ColumnCount > 1 Then ItYo = DGV.Item(1, e.RowIndex).Value.ToString
            If DGV.ColumnCount > 2 Then ItGa = DGV.Item(2, e.RowIndex).Value.ToString
        Catch ex As Exception
        End Try
        inpかな.Hide()
        ' The bracketed caption is set by DGV削除_Click; it marks delete mode.
        If DGV削除.Text = "[削除]" Then
            Dim msg1 As String = "[" & DGV.Item(0, e.RowIndex).Value.ToString & "] を削除しますか？"
            Dim result As DialogResult =
                MessageBox.Show(msg1,
                            "削除",
                            MessageBoxButtons.OKCancel,
                            MessageBoxIcon.Exclamation,
                            MessageBoxDefaultButton.Button2)
            Select Case result
                Case DialogResult.OK

                    Dim cn As System.Data.SqlClient.SqlConnection =
                            New System.Data.SqlClient.SqlConnection
                    Dim cm As System.Data.SqlClient.SqlCommand =
                            New System.Data.SqlClient.SqlCommand

                    ' Connects to the Candidates database through the path pieces SQL_FN_Dir and
                    ' SQL_FN_Ext.
                    cn.ConnectionString = SQL_FN_Dir & "Candidates" & SQL_FN_Ext
                    ' If the open fails with the OS error 5 text, both database files are given
                    ' full control and the open is retried once. Any other open error leaves the loop
                    ' at once.
                    Dim aclTried As Boolean = False
                    While True
                        Try
                            cn.Open()
                        Catch ex As Exception
                            If InStr(ex.Message, "オペレーティング システム エラー 5: ") <> 0 AndAlso Not aclTried Then
                                aclTried = True
                                Call ACL_Everyone_File_FullControl(AppDir & "\" & "Candidates.mdf")
                                Call ACL_Everyone_File_FullControl(AppDir & "\" & "Candidates_log.ldf")
                                Continue While
                            End If
                        End Try
                        ' An open error whose message lacks that text, or a second failure, also
                        ' leaves the loop. The connection is then not open, and ExecuteScalar
                        ' below throws; the catch reports that through Message_Show.
                        Exit While
                    End While
                    cm.Connection = cn

                    ' The table name is obj.Text with one trailing digit removed. "スタイル2" ends in
                    ' "2", Val gives 2, and it becomes "スタイル". A trailing "0" or any non-digit
                    ' stays, because Val gives 0 for them. obj.Text must not be empty here.
                    Dim DData As String = obj.Text
                    If Val(DData.Substring(Len(DData) - 1)) <> 0 Then
                        DData = DData.Substring(0, Len(DData) - 1)
                    End If
                    ' InStr returns a position, and Or on two integers is nonzero when either word
                    ' occurs. For スタイル and 技術 tables the delete also matches 項目 and 金額, so only
                    ' that exact row goes. Other tables are matched on 候補 alone, which removes
                    ' every row with that candidate.
                    If InStr(obj.Text, "スタイル") Or InStr(obj.Text, "技術") Then
                        cm.CommandText = "DELETE FROM " & DData & " WHERE "
                        cm.CommandText = cm.CommandText & "候補 = @Kouho and "
                        cm.CommandText = cm.CommandText & "項目 = @Koumoku and "
                        cm.CommandText = cm.CommandText & "金額 = @Kingaku"
                        cm.Parameters.AddWithValue("@Kouho", DGV.Item(0, e.RowIndex).Value.ToString)
                        cm.Parameters.AddWithValue("@Koumoku", DGV.Item(1, e.RowIndex).Value.ToString)
                        cm.Parameters.AddWithValue("@Kingaku", DGV.Item(2, e.RowIndex).Value)
                    Else
                        cm.CommandText = "DELETE FROM " & DData & " WHERE "
                        cm.CommandText = cm.CommandText & "候補 = @Kouho"
                        cm.Parameters.AddWithValue("@Kouho", DGV.Item(0, e.RowIndex).Value.ToString)
                    End If
                    Try
                        ' A DELETE returns no scalar; ExecuteScalar is used only to run the
                        ' statement.
                        cm.ExecuteScalar()
                    Catch ex As Exception
                        Message_Show("候補削除 ■　" & ex.Message)
                    End Try
                    cn.Dispose()
                    ' Reloads the grid from the table so the deleted row disappears.
                    DGV候補表示(Me.Name, obj.Text, "")
                Case DialogResult.Cancel
                    DGV.Enabled = True
                    Exit Sub
            End Select
        ElseIf DGV編集.Text = "[編集]" Then
            ' Edit mode: the clicked candidate goes into 候補, and 退避候補 keeps a separate copy of the
            ' value as loaded. 項目 and 金額 are then read for it from the same table.
            Dim cn As System.Data.SqlClient.SqlConnection =
                    New System.Data.SqlClient.SqlConnection
            Dim cm As System.Data.SqlClient.SqlCommand =
                New System.Data.SqlClient.SqlCommand

            cn.ConnectionString = SQL_FN_Dir & "Candidates" & SQL_FN_Ext
            Dim aclTried As Boolean = False
            While True
                Try
                    cn.Open()
                Catch ex As Exception
                    If InStr(ex.Message, "オペレーティング システム エラー 5: ") <> 0 AndAlso Not aclTried Then
                        aclTried = True
                        Call ACL_Everyone_File_FullControl(AppDir & "\" & "Candidates.mdf")
                        Call ACL_Everyone_File_FullControl(AppDir & "\" & "Candidates_log.ldf")
                        Continue While
                    End If
                End Try
                Exit While
            End While
            cm.Connection = cn
            Dim DData As String = obj.Text
            If Val(DData.Substring(Len(DData) - 1)) <> 0 Then
                DData = DData.Substring(0, Len(DData) - 1)
            End If
            候補.Text = DGV.Item(0, e.RowIndex).Value
            退避候補 = DGV.Item(0, e.RowIndex).Value
            ' The same @Kouho parameter serves both SELECTs below; only CommandText changes
            ' between them.
            cm.Parameters.AddWithValue("@Kouho", DGV.Item(0, e.RowIndex).Value.ToString)
            cm.CommandText = "SELECT 項目 FROM " & DData & " where 候補= @Kouho"
            ' Each SELECT runs twice, once to test for DBNull and once to read the value. A NULL
            ' column gives an empty box.
            If cm.ExecuteScalar() Is DBNull.Value Then
                項目.Text = ""
            Else
                項目.Text = cm.ExecuteScalar()
            End If
            cm.CommandText = "SELECT 金額 FROM " & DData & " where 候補= @Kouho"
            If cm.ExecuteScalar() Is DBNull.Value Then
                会計金額.Text = ""
            Else
                会計金額.Text = Str(cm.ExecuteScalar())
            End If
            cn.Dispose()
        Else
            ' Controls.Find searches nested containers too, so the target box may sit inside a
            ' panel. The first match is cast to TextBox.
            cs1 = Me.Controls.Find(obj.Text, True)
            If cs1.Length > 0 Then
                ' For fields whose name contains 項目, the zero-based row index is put before the
                ' value. Row 2 holding "カット" gives "2:カット". The handler returns at once, skipping
                ' the style fill-in and focus steps below.
                If InStr(obj.Text, "項目") <> 0 Then
                    CType(cs1(0), TextBox).Text = e.RowIndex.ToString & ":" & ItMe
                    Exit Sub
                Else
                    CType(cs1(0), TextBox).Text = ItMe
                End If
            End If
        End If
        Dim hojo1 As String = ""
        Dim hojo2 As String = ""
        ' Only a style row fills the other fields: column 2 goes to レジ項目 and column 3 to kingaku.
        Select Case obj.Text
            Case "スタイル"
                hojo1 = "レジ項目"
                hojo2 = "kingaku"
        End Select
        If hojo1 = "レジ項目" Then
            cs1 = Me.Controls.Find(hojo1, True)
            If cs1.Length > 0 Then
                CType(cs1(0), TextBox).Text = ItYo
            End If
        End If
        ' Len returns an integer, and any nonzero length counts as True here, so an empty hojo2
        ' skips the fill.
        If Len(hojo2) Then
            cs1 = Me.Controls.Find(hojo2, True)
            If cs1.Length > 0 Then
                CType(cs1(0), TextBox).Text = ItGa
            Else
            End If
        Else
        End If
        ' TextBoxBCWhite is applied to the whole form before focus moves on.
        Call TextBoxBCWhite(Me)
        DGV.Enabled = True
        Me.Cursor = Cursors.Default
        ' After a copy, input moves on. A 主担当 pick calls Style_GotFocus directly, which switches
        ' obj to スタイル and lists style candidates. Memo and style picks move focus to メモ.
        Select Case obj.Text
            Case "主担当"
                Style_GotFocus(Nothing, Nothing)
            Case Else
                If obj.Text = "メモ" Then
                    メモ.Focus()
                End If
                If obj.Text = "スタイル" Then
                    メモ.Focus()
                End If
                DGV編集.Visible = True
                DGV削除.Visible = True
        End Select
    End Sub
    Private Sub DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub

    ''' <summary>
    ''' When KanaKey's text is Silver, the kana keyboard is hidden and not shown again; otherwise it
    ''' is shown for this form.
    ''' </summary>
    Private Sub Style_Click(sender As Object, e As EventArgs) Handles スタイル.Click
        obj.Text = "スタイル"
        If カルテ.KanaKey.ForeColor = Color.Silver Then
            inpかな.Hide()
            Exit Sub
        End If
        If カルテ.KanaKey.ForeColor = Color.Silver Then
            inpかな.Hide()
            Exit Sub
        End If
        InpかなShow(Me)
    End Sub

    ''' <summary>
    ''' Setting obj.Text fires Obj_TextChanged, which passes the field name on. The candidate list
    ''' is then filtered by the text already typed, and the kana keyboard is shown.
    ''' </summary>
    Private Sub Style_GotFocus(sender As Object, e As EventArgs) Handles スタイル.GotFocus
        obj.Text = "スタイル"
        TxtBox.Text = "スタイル"
        frm候補.Frm.Text = Me.Name
        frm候補.Obj.Text = "スタイル"
        ' The current スタイル text is passed to DGV候補表示 as the filter.
        DGV候補表示(Me.Name, "スタイル", スタイル.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        InpかなShow(Me)
        スタイル.Focus()
    End Sub

    ''' <summary>
    ''' Enter cuts the style to 50 characters before refreshing the list. A 60-character entry keeps
    ''' its first 50.
    ''' </summary>
    Private Sub スタイル_KeyPress(sender As Object, e As KeyPressEventArgs) Handles スタイル.KeyPress
        ' Return Key
        If CType(e.KeyChar, String) = Chr(13) Then
            If Len(スタイル.Text) > 50 Then
                スタイル.Text = スタイル.Text.Substring(0, 50)
            End If
            DGV候補表示(Me.Name, "スタイル", スタイル.Text)
        End If
    End Sub

    Private Sub スタイル_LostFocus(sender As Object, e As EventArgs) Handles スタイル.LostFocus

    End Sub

    ''' <summary>
    ''' Every text change refreshes the candidate list for the current style text.
    ''' </summary>
    Private Sub Style_TextChanged(sender As Object, e As EventArgs) Handles スタイル.TextChanged
        frm候補.Frm.Text = Me.Name
        frm候補.Obj.Text = "スタイル"
        DGV候補表示(Me.Name, "スタイル", スタイル.Text)
    End Sub
    ''' <summary>
    ''' Switches delete mode on and off through the caption. "削除" becomes "[削除]", which
    ''' DGV_CellClick checks, and the edit tools are hidden. Pressing it again restores "削除" and
    ''' shows the edit button. An empty grid cannot enter delete mode.
    ''' </summary>
    Private Sub DGV削除_Click(sender As Object, e As EventArgs) Handles DGV削除.Click
        If DGV.Rows.Count < 1 Then Exit Sub
        ' The grid goes back to full height (591) in either state.
        DGV.Height = 591
        Select Case DGV削除.Text
            Case "削除"
                DGV削除.Text = "[削除]"
                DGV編集.Visible = False
                ToolStripLabel44.Visible = False
                DGV保存.Visible = False
                ToolStripLabel33.Visible = False
                DGV中止.Visible = False
            Case "[削除]"
                DGV削除.Text = "削除"
                DGV編集.Visible = True
                ToolStripLabel44.Visible = True
                DGV保存.Visible = False
                ToolStripLabel33.Visible = False
                DGV中止.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Writes the edited candidate through 候補修正 with this form's name, then leaves edit mode and
    ''' restores full grid height.
    ''' </summary>
    Private Sub DGV保存_Click(sender As Object, e As EventArgs) Handles DGV保存.Click
        Call 候補修正("inpカット")
        DGV編集.Text = "編集"
        DGV.Height = 591
    End Sub
    ''' <summary>
    ''' Leaves edit mode without saving and restores the normal toolbar: delete and edit buttons
    ''' visible, save and cancel hidden.
    ''' </summary>
    Private Sub DGV中止_Click(sender As Object, e As EventArgs) Handles DGV中止.Click
        DGV.Height = 591
        DGV削除.Visible = True
        ToolStripLabel55.Visible = True
        DGV編集.Visible = True
        ToolStripLabel44.Visible = True
        DGV保存.Visible = False
        ToolStripLabel33.Visible = False
        DGV中止.Visible = False
        DGV編集.Text = "編集"
    End Sub
    ''' <summary>
    ''' Toggles edit mode. "編集" becomes "[編集]", the state DGV_CellClick checks. Delete is hidden,
    ''' and the grid shrinks from 591 to 550 while save and cancel appear. When obj is 主担当, set担当者
    ''' is opened instead and the mode is not entered.
    ''' </summary>
    Private Sub DGV編集_Click(sender As Object, e As EventArgs) Handles DGV編集.Click
        If DGV.Rows.Count < 1 Then Exit Sub
        Select Case DGV編集.Text
            Case "編集"
                If obj.Text = "主担当" Then
                    set担当者.Show()
                    Exit Sub
                End If
                DGV編集.Text = "[編集]"
                DGV削除.Visible = False
                DGV.Height = 550
                DGV編集.Visible = True
                ToolStripLabel44.Visible = True
                DGV保存.Visible = True
                ToolStripLabel33.Visible = True
                DGV中止.Visible = True
            ' Leaving edit mode also closes set担当者 and restores full grid height.
            Case "[編集]"
                set担当者.Close()
                DGV編集.Text = "編集"
                DGV削除.Visible = True
                DGV.Height = 591
                DGV編集.Visible = True
                ToolStripLabel44.Visible = True
                DGV保存.Visible = False
                ToolStripLabel33.Visible = False
                DGV中止.Visible = False
        End Select
    End Sub
    Private Sub ToolStripLabel17_Click(sender As Object, e As EventArgs) Handles ToolStripLabel33.Click
    End Sub
    Private Sub DGV_Click(sender As Object, e As EventArgs) Handles DGV.Click


    End Sub
    ''' <summary>
    ''' ClearTextBox clears the text boxes. The six pictures and their path labels are cleared one
    ''' by one.
    ''' </summary>
    Private Sub データクリア_Click(sender As Object, e As EventArgs) Handles データクリア.Click
        ClearTextBox(Me)
        PB11.Image = Nothing
        PB12.Image = Nothing
        PB13.Image = Nothing
        PB14.Image = Nothing
        PB15.Image = Nothing
        PB16.Image = Nothing
        LB11.Text = ""
        LB12.Text = ""
        LB13.Text = ""
        LB14.Text = ""
        LB15.Text = ""
        LB16.Text = ""
    End Sub
    ''' <summary>
    ''' Changing the date moves focus to 主担当, which runs 主担当_GotFocus and loads the staff list.
    ''' </summary>
    Private Sub Hiduke_ValueChanged(sender As Object, e As EventArgs) Handles Hiduke.ValueChanged
        主担当.Focus()
    End Sub
    ''' <summary>
    ''' Points obj and inpかな at 主担当 and fills the grid with TantouToDGV. This path does not call
    ''' InpかなShow, unlike the style and memo fields.
    ''' </summary>
    Private Sub 主担当_GotFocus(sender As Object, e As EventArgs) Handles 主担当.GotFocus
        inpかな.Obj.Text = "主担当"
        obj.Text = "主担当"
        Call TantouToDGV("inpカット")
        Call SetOBJtextandTextBoxBcIvory(Me, sender, False)
    End Sub
#Region "メモ"
    Private Sub DGV_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellMouseEnter
    End Sub

    Private Sub DGV_MouseEnter(sender As Object, e As EventArgs) Handles DGV.MouseEnter
    End Sub

    ''' <summary>
    ''' Clicking the memo box refreshes the memo candidates even when it already has focus.
    ''' </summary>
    Private Sub Memo_Click(sender As Object, e As EventArgs) Handles メモ.Click
        Call DGV候補表示(Me.Name, "メモ", メモ.Text)
    End Sub

    ''' <summary>
    ''' Sets the field name on inpかな directly and through obj, lists memo candidates filtered by the
    ''' current text, and shows the kana keyboard.
    ''' </summary>
    Private Sub Memo_GotFocus(sender As Object, e As EventArgs) Handles メモ.GotFocus
        inpかな.Obj.Text = "メモ"
        obj.Text = "メモ"
        Call DGV候補表示(Me.Name, "メモ", メモ.Text)
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
        InpかなShow(Me)
        メモ.Focus()
    End Sub

    ''' <summary>
    ''' Enter refreshes the memo candidates and sets obj back to メモ, restoring it if another field
    ''' changed it.
    ''' </summary>
    Private Sub Memo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles メモ.KeyPress
        ' Return Key
        If CType(e.KeyChar, String) = Chr(13) Then
            Call DGV候補表示(Me.Name, "メモ", メモ.Text)
            obj.Text = "メモ"
        End If
    End Sub

    Private Sub メモ_LostFocus(sender As Object, e As EventArgs) Handles メモ.LostFocus

    End Sub

    Private Sub Memo_TextChanged(sender As Object, e As EventArgs) Handles メモ.TextChanged


    End Sub
    ''' <summary>
    ''' All field switches pass through here, so TxtBox, inpかな and frm候補 always get the current
    ''' field name. The tests are substring tests: "会計金額" contains "金額" and hides the delete and
    ''' edit buttons. Names matching neither list leave the buttons as they were.
    ''' </summary>
    Private Sub Obj_TextChanged(sender As Object, e As EventArgs) Handles obj.TextChanged
        TxtBox.Text = obj.Text
        inpかな.Obj.Text = obj.Text
        frm候補.Obj.Text = obj.Text
        If InStr(obj.Text, "金額") Or InStr(obj.Text, "主担当") Or InStr(obj.Text, "レジ項目") Then
            DGV削除.Visible = False
            DGV編集.Visible = False
        End If
        ' Fields with editable candidate tables get the delete and edit buttons back.
        If InStr(obj.Text, "スタイル") Or InStr(obj.Text, "薬液") Or InStr(obj.Text, "タイム") Or InStr(obj.Text, "メモ") Or InStr(obj.Text, "技術") Then
            DGV削除.Visible = True
            DGV編集.Visible = True
        End If
    End Sub


#End Region

    ''' <summary>
    ''' The grid is disabled while the amount box has focus, so a row click cannot overwrite the
    ''' fields.
    ''' </summary>
    Private Sub 会計金額_GotFocus(sender As Object, e As EventArgs) Handles 会計金額.GotFocus
        DGV.Enabled = False
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Loads register items into the grid with KoumokuToDGV and highlights this box.
    ''' </summary>
    Private Sub レジ項目_GotFocus(sender As Object, e As EventArgs) Handles レジ項目.GotFocus
        Call KoumokuToDGV("inpカット")
        Call SetOBJtextandTextBoxBcIvory(Me, sender, True)
    End Sub

    Private Sub レジ項目_TextChanged(sender As Object, e As EventArgs) Handles レジ項目.TextChanged

    End Sub

    ''' <summary>
    ''' Leaving 主担当 shows the delete and edit buttons again after Obj_TextChanged hid them.
    ''' </summary>
    Private Sub 主担当_LostFocus(sender As Object, e As EventArgs) Handles 主担当.LostFocus
        DGV編集.Visible = True
        DGV削除.Visible = True
    End Sub

    Private Sub 主担当_TextChanged(sender As Object, e As EventArgs) Handles 主担当.TextChanged

    End Sub


    Private Sub LB12_Click(sender As Object, e As EventArgs) Handles LB12.Click

    End Sub

    Private Sub LB13_Click(sender As Object, e As EventArgs) Handles LB13.Click

    End Sub

    Private Sub LB14_Click(sender As Object, e As EventArgs) Handles LB14.Click

    End Sub

    Private Sub LB15_Click(sender As Object, e As EventArgs) Handles LB15.Click

    End Sub


    ''' <summary>
    ''' Rows turn light yellow while the grid has focus.
    ''' </summary>
    Private Sub DGV_Enter(sender As Object, e As EventArgs) Handles DGV.Enter
        DGV.RowsDefaultCellStyle.BackColor = Color.LightYellow
        DGV.Focus()
    End Sub

    ''' <summary>
    ''' When the grid loses focus, the field named by obj gets the highlight and focus back. On
    ''' Error Resume Next means a missing control or a control that is not a TextBox is skipped with
    ''' no message.
    ''' </summary>
    Private Sub DGV_LostFocus(sender As Object, e As EventArgs) Handles DGV.LostFocus
        On Error Resume Next
        Me.DGV.BackColor = Color.White
        Dim cs1() As Control
        ' The search starts from the form, so the target may be inside a container.
        cs1 = Me.Controls.Find(obj.Text, True)
        If cs1.Length > 0 Then
            CType(cs1(0), TextBoxBase).BackColor = Color.LightYellow
            CType(cs1(0), TextBox).Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each label change prints the new path or box name to the debug output.
    ''' </summary>
    Private Sub LB11_TextChanged(sender As Object, e As EventArgs) Handles LB11.TextChanged
        Debug.Print(LB11.Text)
    End Sub

    Private Sub LB12_TextChanged(sender As Object, e As EventArgs) Handles LB12.TextChanged
        Debug.Print(LB12.Text)

    End Sub

    Private Sub LB13_TextChanged(sender As Object, e As EventArgs) Handles LB13.TextChanged
        Debug.Print(LB13.Text)

    End Sub

    Private Sub LB14_TextChanged(sender As Object, e As EventArgs) Handles LB14.TextChanged
        Debug.Print(LB14.Text)

    End Sub

    Private Sub LB15_TextChanged(sender As Object, e As EventArgs) Handles LB15.TextChanged
        Debug.Print(LB15.Text)

    End Sub

    Private Sub LB16_TextChanged(sender As Object, e As EventArgs) Handles LB16.TextChanged
        Debug.Print(LB16.Text)

    End Sub

    ''' <summary>
    ''' Rotates every loaded picture 90° counter-clockwise (Rotate270 is 270° clockwise). An empty
    ''' slot gives a Nothing bitmap, and a non-Bitmap image fails the cast; either throws, the catch
    ''' skips that slot, and its label stays unchanged.
    ''' </summary>
    Private Sub ImgTurnLeft_Click(sender As Object, e As EventArgs) Handles imgTurnLeft.Click
        ' RotateFlip changes the bitmap in place. Assigning it back makes the PictureBox repaint.
        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB11.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            'PictureBoxに表示
            Me.PB11.Image = bmp
            ' After a rotation, the label holds the box name instead of the dropped file path.
            LB11.Text = "PB11"
        Catch ex As Exception
        End Try
        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB12.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            'PictureBoxに表示
            Me.PB12.Image = bmp
            LB12.Text = "PB12"
        Catch ex As Exception
        End Try
        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB13.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            'PictureBoxに表示
            Me.PB13.Image = bmp
            LB13.Text = "PB13"
        Catch ex As Exception
        End Try
        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB14.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            'PictureBoxに表示
            Me.PB14.Image = bmp
            LB14.Text = "PB14"
        Catch ex As Exception
        End Try

        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB15.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            'PictureBoxに表示
            Me.PB15.Image = bmp
            LB15.Text = "PB15"
        Catch ex As Exception
        End Try

        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB16.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
            'PictureBoxに表示
            Me.PB16.Image = bmp
            LB16.Text = "PB16"
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as ImgTurnLeft_Click, but each picture turns 90° clockwise (Rotate90FlipNone). Empty or
    ''' non-Bitmap slots are skipped the same way.
    ''' </summary>
    Private Sub ImgTurnRight_Click(sender As Object, e As EventArgs) Handles imgTurnRight.Click
        ' In each slot, a Nothing image throws on RotateFlip and is caught, so only loaded slots
        ' turn and get their label changed.
        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB11.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            'PictureBoxに表示
            Me.PB11.Image = bmp
            LB11.Text = "PB11"
        Catch ex As Exception
        End Try
        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB12.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            'PictureBoxに表示
            Me.PB12.Image = bmp
            LB12.Text = "PB12"
        Catch ex As Exception
        End Try
        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB13.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            'PictureBoxに表示
            Me.PB13.Image = bmp
            LB13.Text = "PB13"
        Catch ex As Exception
        End Try
        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB14.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            'PictureBoxに表示
            Me.PB14.Image = bmp
            LB14.Text = "PB14"
        Catch ex As Exception
        End Try
        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB15.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            'PictureBoxに表示
            Me.PB15.Image = bmp
            LB15.Text = "PB15"
        Catch ex As Exception
        End Try
        Try
            'イメージの作成
            Dim bmp As Bitmap = DirectCast(PB16.Image, Bitmap)
            '90度回転
            bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
            'PictureBoxに表示
            Me.PB16.Image = bmp
            LB16.Text = "PB16"
        Catch ex As Exception
        End Try

    End Sub


    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub MenuStrip2_ItemClicked_1(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip2.ItemClicked

    End Sub

    Private Sub スタイル_SizeChanged(sender As Object, e As EventArgs) Handles スタイル.SizeChanged

    End Sub

    Private Sub スタイル_KeyUp(sender As Object, e As KeyEventArgs) Handles スタイル.KeyUp


    End Sub
End Class
