' Drives the customer-chart screens: blurred cover overlays while forms redraw, the staged loading
' of one customer's chart, and customer lookup by name, by なまえ reading or by phone number.
' Cover_Show grabs a form's on-screen pixels through CaptureScreenForm into the shared
' memoryImage, blurs them with GaussianBlurXY and lays the result over the form. カルテ表示 puts up
' that cover, hides the input forms, fills the data panes one after another while
' Start.ProgressBar1 advances, and finishes at gotoEnd, which re-enables the panes and drops the
' cover. The search routines query T_顧客情報 through SrchSQLdata顧客 and branch on the rows left in
' Data顧客.DGV: one row opens that chart through data顧客Normal, none posts a notice, several switch
' to the full-pane list of data顧客Max.
Partial Module Module1
    Dim hStream As System.IO.FileStream
    Dim inpレジ_Hiduke_Value As Date
    Dim inpレジ_Hiduke_Text As Date
    Public cc As Integer '20170121
    Public dgvColMax As Integer
    ''' <summary>
    ''' Sized when the module is first initialized, while dgvColMax still holds 0, so the array
    ''' starts with the single index 0; assigning dgvColMax later does not resize it.
    ''' </summary>
    Public ColWidthMax(dgvColMax) As Integer
    Public dgvRowMax As Integer
    Public ToolTipText As String
    Public Gyou_Saidai As Integer
    Public StNum As Integer
    Public EdNum As Integer
    ''' <summary>
    ''' Evaluated once, when the module is first touched, so it keeps the Nen and Tuki text of that
    ''' moment joined by a backslash; later edits on 会計 do not change it.
    ''' </summary>
    Public FileN As String = 会計.Nen.Text + "\" + 会計.Tuki.Text
    Public Sub CaptureScreenForm(ByVal tform As Form) ' 対象フォーム tform　を引数に指定
        '**********************************
        '第1段階
        Dim g As Graphics
        ' g is only used so the new bitmap takes the form's screen resolution; the pixels
        ' themselves come from CopyFromScreen.
        g = tform.CreateGraphics() '　フォームのグラフィックオブジェクトを定義

        '第2段階
        Dim tsize As Size
        tsize = tform.Size '　フォームの大きさを取得

        '第3段階
        If memoryImage IsNot Nothing Then memoryImage.Dispose()
        memoryImage = New Bitmap(tsize.Width, tsize.Height, g) '大きさを指定してメモリ上にビットマップ領域作成
        Dim mg As Graphics 'mgはメモリ上のグラフィックオブジェクト
        mg = Graphics.FromImage(memoryImage) '　memoryImageからグラフィックを取得()
        ' CopyFromScreen reads screen pixels, not the form's own drawing, so anything lying over
        ' the form ends up in the image. This is why Cover_Show calls DoEvents before each
        ' capture.
        ' Mono throws for a region off the screen (DM moves カルテ there while printing), where
        ' Windows copies it blank; the image then stays blank here too.
        Try
            ' The source rectangle starts 2 pixels right and 28 pixels down from the form's
            ' Location but still spans the full form size, so the image ends that many pixels
            ' beyond the form's right and bottom edges.
            mg.CopyFromScreen(tform.Location.X + 2, tform.Location.Y + 26 + 2, 0, 0, tsize)
        Catch ex As InvalidOperationException
        End Try
        mg.Dispose()
        g.Dispose()

    End Sub
    ''' <summary>
    ''' Tform picks the target by name: "カルテ" and "会計." capture カルテ and cover its MDI client area
    ''' with the Cover form, while "予約表" and "会計" put the blurred image into that form's own
    ''' PictureBox1. Any other name only shows a message box.
    ''' </summary>
    Sub Cover_Show(ByVal Tform As String)
        Dim WorkRect As Rectangle
        Dim mdiclient1 As MdiClient = Nothing
        Dim bitmp As Bitmap = Nothing
        Select Case Tform
            Case "カルテ"
                Application.DoEvents()
                CaptureScreenForm(カルテ)
                WorkRect = Screen.PrimaryScreen.WorkingArea
                bitmp = GaussianBlurXY(memoryImage, 1)

                mdiclient1 = GetMdiClient(カルテ)
                Cover.PictureBox1.Image = bitmp
                Cover.Location = New System.Drawing.Point(1, 1)
                Application.DoEvents()
                ' Cover is shown while still 1×1 and only afterwards sized to カルテ's MDI client
                ' area and moved to 0,0, so the size and position set after Show are the ones it
                ' keeps, not the CenterScreen placement.
                Cover.StartPosition = FormStartPosition.CenterScreen
                Cover.Height = 1
                Cover.Width = 1
                Cover.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Application.DoEvents()
                Cover.Show()
                Cover.Height = mdiclient1.ClientRectangle.Height - 1
                Cover.Width = mdiclient1.ClientRectangle.Width - 2
                Cover.Left = 0
                Cover.Top = 0
                Application.DoEvents()
            Case "予約表"
                Application.DoEvents()
                予約表.Top = 1
                予約表.Left = 1
                CaptureScreenForm(予約表)
                bitmp = GaussianBlurXY(memoryImage, 1)
                予約表.PictureBox1.Image = bitmp
                予約表.PictureBox1.BringToFront()
                予約表.PictureBox1.Visible = True
                予約表.Show()
                Application.DoEvents()
            Case "会計."
                Application.DoEvents()
                ' One-shot skip: when RecKaikeiDataFlag is set, this request only clears it and
                ' shows no cover, so the next "会計." request proceeds normally.
                If RecKaikeiDataFlag = True Then

                    RecKaikeiDataFlag = False
                    Exit Sub
                End If
                CaptureScreenForm(カルテ)

                DataMess.Mess2.Text = "しばらくお待ちください"
                WorkRect = Screen.PrimaryScreen.WorkingArea
                bitmp = GaussianBlurXY(memoryImage, 1)

                mdiclient1 = GetMdiClient(カルテ)
                Cover.Height = mdiclient1.ClientRectangle.Height - 1
                Cover.Width = mdiclient1.ClientRectangle.Width - 2
                Cover.PictureBox1.Image = bitmp
                Cover.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Application.DoEvents()
                Cover.Left = 0
                Cover.Top = 0
                Cover.Show()
                Application.DoEvents()

                Application.DoEvents()
            Case "会計"
                Application.DoEvents()
                CaptureScreenForm(会計)
                bitmp = GaussianBlurXY(memoryImage, 1)
                会計.PictureBox1.Image = bitmp
                会計.PictureBox1.BringToFront()
                会計.PictureBox1.Top = 会計.MenuStrip1.Height
                会計.PictureBox1.Left = 0
                会計.PictureBox1.Visible = True
                会計.Show()
                Application.DoEvents()

            Case Else
                MsgBox("フォーム名を設定")

        End Select
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Both guards read Data顧客.No through Val, so "abc" or an empty box gives 0 and returns at once
    ''' with no form touched, while 201 with MaxNum at 200 shows a message and jumps to gotoEnd to
    ''' restore the panes.
    ''' </summary>
    Sub カルテ表示(ByVal ShowStartForm As Boolean)
        If Val(Data顧客.No.Text) > MaxNum Then
            Start.Hide()
            DataMess.Mess2.Text = ""
            DataMess.Hide()
            Attention.Hide()
            DataMess.Timer.Enabled = False
            MsgBox("最大の番号を超えています。", MsgBoxStyle.OkCancel)
            Cover.Hide()
            GoTo gotoEnd
        End If
        If Val(Data顧客.No.Text) < 1 Then
            Exit Sub
        End If
        Dataカット.Show()
        inpレジ.Hide()
        ' The blurred cover goes up before any pane is reloaded; gotoEnd removes it by setting
        ' Cover.Visible to False.
        Cover_Show("カルテ")
        dataForm_Enabled_False()

        Inpスタイル.ULColorIvory()
        Application.DoEvents()
        DataMess.Timer.Enabled = True
        frm候補.Hide()
        Data日計.Hide()
        Inpカット.Hide()
        inpカラー.Hide()
        Inpスタイル.Hide()
        inpパーマ.Hide()
        inpレジ.Hide()
        inp金種.Hide()
        inp顧客.Hide()
        Inp支出.Hide()
        inp商品.Hide()
        setDM.Dispose()
        SrchUsbDrive()
        ' Checked again after SrchUsbDrive; this time the notice goes to SendMEssageToAttention
        ' instead of a message box.
        If Val(Data顧客.No.Text) > MaxNum Then
            Cover.Hide()
            Start.Hide()
            DataMess.Mess2.Text = ""
            DataMess.Hide()
            Attention.Hide()
            DataMess.Timer.Enabled = False
            SendMEssageToAttention("最大 " + MaxNum.ToString + " までです。")
            GoTo gotoEnd
        End If
        YoyakuSpanTime = 0
        ' Cleared here so that only a flag raised during this load counts in the checks below.
        Server_Close_Flag = False
        DataMess.Hide()
        Debug.Print(DataMess.Width)

        カルテ.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Data顧客.Cursor = System.Windows.Forms.Cursors.WaitCursor
        setカード印字.Dispose()
        Data商品.Inp.Focus()
        Application.DoEvents()
' Retry point: a raised Server_Close_Flag after カットデータ表示 restarts loading from 画像データクリア.
goto00:
        画像データクリア()

        カットデータ表示()
        ' When RetryCount reaches 6 the load stops here, cancelling DataMess's worker and timer
        ' and returning without the restoring steps at gotoEnd.
        If RetryCount = 6 Then
            DataMess.BackgroundWorker1.CancelAsync()
            DataMess.Timer.Enabled = False
            Exit Sub
        End If

        If Server_Close_Flag = True Then
            GoTo goto00
        End If
        ' The bar reports stages 1 to 10 as each pane finishes; the last three stages all set 10.
        Start.ProgressBar1.Value = 1
        Start.Timer1.Enabled = True
        Application.DoEvents()

        Dataパーマ.Top = dataPermTop
        Dataパーマ.Left = dataPermLeft
        Dataパーマ.Width = dataPermWidth
        ' dataパーマ_Size_Min overrides the stored Top, Left and Width just set, so the pane's final
        ' placement comes from there.
        dataパーマ_Size_Min()
        ' All six visits are read, not only the one shown: 記入, 修正, 同じ and 削除 save all six
        ' from the pane.
        For i As Integer = 1 To 6
            パーマデータ表示(i)
        Next
        ' Unlike the earlier check, a flag raised while reading パーマ ends the load instead of
        ' retrying, again skipping gotoEnd.
        If Server_Close_Flag = True Then

            Start.Hide()

            DataMess.Hide()

            Exit Sub
        End If
        Start.ProgressBar1.Value = 2
        Application.DoEvents()

        Dataカラー.Top = dataColTop
        Dataカラー.Left = dataColLeft
        Dataカラー.Width = dataColWidth
        dataカラー_Size_Min()
        For i As Integer = 1 To 6
            カラーデータ表示(i)
        Next
        Start.ProgressBar1.Value = 3
        Application.DoEvents()
        商品データ表示()

        Start.ProgressBar1.Value = 4
        Application.DoEvents()
        ' DataQA stays disabled while its data is filled, and frm候補 is hidden before it is enabled
        ' again.
        DataQA.Enabled = False
        QAデータ表示()
        Start.ProgressBar1.Value = 5
        frm候補.Hide() '20180416
        DataQA.Enabled = True
        Application.DoEvents()

        メモデータ表示()
        Start.ProgressBar1.Value = 6
        Application.DoEvents()
        DataMess.Mess2.Text = "DMデータ準備中。"
        ＤＭデータ表示()

        Start.ProgressBar1.Value = 7
        Application.DoEvents()
        顧客データ表示()

        Start.ProgressBar1.Value = 8
        Application.DoEvents()
        家族データ表示()

        Start.ProgressBar1.Value = 9
        Application.DoEvents()
        クロークデータ表示()

        Start.ProgressBar1.Value = 10
        Application.DoEvents()
        画像データ表示()

        Start.ProgressBar1.Value = 10
        Application.DoEvents()

        Start.ProgressBar1.Value = 10
        Application.DoEvents()

        履歴更新()

        ' OrElse stops at the first matching entry; the Try absorbs the out-of-range error from
        ' Items(n) when 電話番号 holds fewer than five numbers, which also skips the name fill.
        Try
            Dim s As String
            s = Data履歴.Tel(1).Text

            If s = Data顧客.電話番号.Items(0) _
             OrElse s = Data顧客.電話番号.Items(1) _
              OrElse s = Data顧客.電話番号.Items(2) _
               OrElse s = Data顧客.電話番号.Items(3) _
                OrElse s = Data顧客.電話番号.Items(4) _
                OrElse s = Data顧客.電話番号.Text Then
                ' Only fills an empty name slot, and only when the first history phone number is
                ' present.
                If Len(Data履歴.Tel_Namae(1).Text) = 0 And Len(Data履歴.Tel(1).Text) <> 0 Then
                    Data履歴.Tel_Namae(1).Text = Data顧客.名前.Text
                End If
            End If
        Catch ex As Exception

        End Try

' Restoring steps reached both after a full load and from the MaxNum guards: forms enabled,
' default cursors, status forms hidden and the cover removed.
gotoEnd:
        カルテ.Enabled = True
        Data家族.DGV.Visible = True
        Data顧客.Enabled = True
        DataQA.Kouho.Enabled = True
        Dataメモ.Kouho.Enabled = True
        カルテ.Cursor = System.Windows.Forms.Cursors.Default
        Data顧客.Cursor = System.Windows.Forms.Cursors.Default
        dataForm_Enabled_True()
        DataMess.Timer.Enabled = False
        DataMess.Mess2.Text = ""
        DataMess.Hide()
        Cover.Visible = False
        Application.DoEvents()
        Data商品.Inp.Focus()
        Application.DoEvents()
        ' CancelAsync only requests that DataMess's background worker stop; it does not wait for
        ' it.
        DataMess.BackgroundWorker1.CancelAsync()
        Start.Hide()
        dataForm_Enabled_True()

    End Sub
    ''' <summary>
    ''' Compact layout: the four action buttons shown and width 275, with Top taken from Dataカラー so
    ''' both panes share a row.
    ''' </summary>
    Sub dataパーマ_Size_Min()
        Dataパーマ.SameAs.Visible = True
        Dataパーマ.Syuusei.Visible = True
        Dataパーマ.DeleteOne.Visible = True
        Dataパーマ.Kinyuu.Visible = True
        Dataパーマ.Top = Dataカラー.Top
        Dataパーマ.Left = Data顧客.Width
        Dataパーマ.Width = 275
        Dataパーマ.History.Text = "1-5"

    End Sub
    Sub dataカラー_Size_Min()
        Dataカラー.SameAs.Visible = True
        Dataカラー.Syuusei.Visible = True
        Dataカラー.DeleteOne.Visible = True
        Dataカラー.Kinyuu.Visible = True
        Dataカラー.Top = Dataパーマ.Top
        ' The two panes sit side by side right of Data顧客; with Data顧客 460 wide, Dataパーマ starts at
        ' 460 and Dataカラー at 735.
        Dataカラー.Left = Data顧客.Width + Dataパーマ.Width
        Dataカラー.Width = 275
        Dataカラー.History.Text = "1-5"

    End Sub
    ''' <summary>
    ''' Undocks Data顧客 and returns it to 460×170 with the list controls hidden; Hyouzi True reloads
    ''' the whole chart, False refreshes only the customer pane.
    ''' </summary>
    Sub data顧客Normal(ByVal Hyouzi As Boolean)
        Data顧客.Dock = DockStyle.None
        ' Mono undocks the pane without resizing its window and ignores a size the pane already
        ' reads as its own, so a different width comes first.
        Data顧客.Size = New Size(461, 170)
        Data顧客.Size = New Size(460, 170)
        Data顧客.SizeToNormal.Visible = False
        Data顧客.ListNum.Visible = False

        Data顧客.toSmall.Visible = False
        If Hyouzi = True Then
            カルテ表示(False)
        Else
            顧客データ表示() '20180417
        End If
        data顧客TextBoxbackcolorToWhite()
    End Sub
    ''' <summary>
    ''' Fills the window with Data顧客 and stretches its grid to the pane less a 6-pixel margin, then
    ''' shows the row count, e.g. 12 rows give "12 件".
    ''' </summary>
    Sub data顧客Max()

        inpかな.Hide()
        inpレジ.Visible = False
        Data顧客.Dock = DockStyle.Fill
        Data顧客.DGV.Left = 6
        Data顧客.DGV.Width = Data顧客.Width - 6
        Data顧客.DGV.Height = Data顧客.Height - Data顧客.DGV.Top - 6
        Data顧客.SizeToNormal.Visible = True
        Data顧客.ListNum.Visible = True
        Data顧客.toSmall.Visible = True
        Dim rrr As String
        rrr = Data顧客.DGV.Rows.Count.ToString
        Data顧客.ListNum.Text = rrr + " 件"
        Data顧客.BringToFront() '20180823

    End Sub

    Sub 名前検索(ByVal Namae As String)
        Dim strsql As String
        ' Single quotes are doubled so the name fits inside the N'...' literals; O'Neil becomes
        ' O''Neil.
        Dim sqlNamae As String = Replace(Namae, "'", "''")
        ' With MaxNum at 200 both name columns are searched with 番号 capped at 200; otherwise なまえ
        ' is also matched with half-width and full-width spaces removed. UNION lists a customer
        ' matching several parts once.
        If MaxNum = 200 Then
            strsql = "(SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM T_顧客情報  " _
                         & "WHERE ((名前 LIKE N'%" + sqlNamae + "%') and (番号 < 201))) UNION (SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM T_顧客情報 " _
                         & "WHERE ((なまえ LIKE N'%" + sqlNamae + "%') and (番号 < 201))) ORDER BY 番号"
        Else
            strsql = "(SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM T_顧客情報 " _
                         & "WHERE 名前 LIKE N'%" + sqlNamae + "%') UNION (SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM T_顧客情報 " _
                         & "WHERE なまえ LIKE N'%" + sqlNamae + "%') UNION (SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM T_顧客情報 " _
                         & "WHERE replace(なまえ, ' ', '') LIKE N'%" + sqlNamae + "%') UNION (SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM T_顧客情報 " _
                         & "WHERE replace(なまえ, '　', '') LIKE N'%" + sqlNamae + "%') ORDER BY 番号"
        End If
        SrchSQLdata顧客(strsql)
        Dim rrr As Integer
        rrr = Data顧客.DGV.Rows.Count.ToString
        If rrr = 1 Then
            ' A single hit copies column index 1 of the first row into No, and data顧客Normal(True)
            ' then loads that chart.
            Data顧客.No.Text = Data顧客.DGV.Item(1, 0).Value
            data顧客Normal(True)
        ElseIf rrr = 0 Then
            SendMEssageToAttention("■ " + Namae + "　に該当がありませんでした。■")
            ' Zero hits here refresh only the customer pane; なまえ検索 and 電話検索 pass True and reload
            ' the chart instead.
            data顧客Normal(False)
        Else
            data顧客Max()
        End If
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Results go to inp顧客's grid rather than Data顧客's, and an empty name returns before any query.
    ''' </summary>
    Sub 名前重複調査(ByVal Namae As String)
        If Len(Namae) <= 0 Then
            Exit Sub
        End If
        Dim strsql As String
        Dim da As System.Data.SqlClient.SqlDataAdapter
        Dim ds As New DataSet()
        Dim cn As New System.Data.SqlClient.SqlConnection()
        Dim cm As New System.Data.SqlClient.SqlCommand()

        cn.ConnectionString = SQL_FN_Dir + "顧客データ" + SQL_FN_Ext
        Dim str As String = "SELECT DISTINCT 番号,名前,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日 FROM T_顧客情報 " _
                             & "WHERE 名前 LIKE @Namae ORDER BY 番号"
        strsql = str
TestStart:
        Try
            da = New System.Data.SqlClient.SqlDataAdapter(strsql, cn.ConnectionString)
            ' The name is passed as a parameter wrapped in % on both sides, so it matches anywhere
            ' inside 名前; % or _ typed in the name still act as LIKE wildcards.
            da.SelectCommand.Parameters.AddWithValue("@Namae", "%" + Namae + "%")
            da.Fill(ds, "TEST")
            inp顧客.DGV.DataSource = ds.Tables("TEST")
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show(ex.Message)
            ChkErrMess(ex.Message)
            ChkSql()

            Application.DoEvents()
            ' Jumps back and runs the query again, after the error handlers, until Fill succeeds.
            GoTo TestStart
        End Try
        Dim rrr As Integer
        rrr = inp顧客.DGV.Rows.Count.ToString
        Application.DoEvents()
        ' With no rows the grid's visibility is left as it was.
        If rrr >= 1 Then
            inp顧客.DGV.Visible = True
        End If
    End Sub
    Sub なまえ検索(ByVal Namae As String)
        Dim strsql As String
        Dim sqlNamae As String = Replace(Namae, "'", "''")

        If MaxNum = 200 Then
            strsql = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 " _
                         & "WHERE ((なまえ LIKE N'%" + sqlNamae + "%') and (番号 < 201))  ORDER BY 番号"
        Else
            strsql = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 " _
                         & "WHERE なまえ LIKE N'%" + sqlNamae + "%' ORDER BY 番号"
        End If
        SrchSQLdata顧客(strsql)
        Application.DoEvents()

        Dim rrr As Integer
        rrr = Data顧客.DGV.Rows.Count.ToString
        If rrr = 1 Then
            Debug.Print(Data顧客.DGV.Item(1, 0).Value)
            Data顧客.No.Text = Data顧客.DGV.Item(1, 0).Value
            data顧客Normal(True)
        ElseIf rrr = 0 Then
            SendMEssageToAttention("■ " + Namae + "　に該当がありませんでした。■")
            data顧客Normal(True)
        Else
            data顧客Max()
        End If
        ' While frgYoyakuView is set, 予約表 is hidden and shown again after the search.
        If frgYoyakuView = True Then
            予約表.Hide()
            Application.DoEvents()
            予約表.Show()
            Application.DoEvents()

        End If

    End Sub

    ''' <summary>
    ''' Searches all five phone columns; when nothing matches and the input is longer than four
    ''' characters it retries with the last four, e.g. 0312345678 retries as 5678 and the loop then
    ''' ends because Len is 4.
    ''' </summary>
    Sub 電話検索(ByVal Namae As String)
        Dim strsql As String
        Dim tmpstr As String = Namae
        Dim rrr As Integer
        Do
            Dim sqlNamae As String = Replace(Namae, "'", "''")
            If MaxNum = 200 Then
                strsql = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,電話2,電話3,電話4,電話5,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 " _
                  & "WHERE (電話1 LIKE N'%" + sqlNamae + "%' or 電話2 LIKE N'%" + sqlNamae + "%' or 電話3 LIKE N'%" + sqlNamae + "%' or 電話4 LIKE N'%" + sqlNamae + "%' or 電話5 LIKE N'%" + sqlNamae + "%')" _
                  & " and (番号 < 201)" _
                  & "ORDER BY 番号"
            Else
                strsql = "SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,電話2,電話3,電話4,電話5,メール1,誕生日元号,誕生年,誕生月,誕生日,前回来店日 FROM T_顧客情報 " _
                  & "WHERE 電話1 LIKE N'%" + sqlNamae + "%' or 電話2 LIKE N'%" + sqlNamae + "%' or 電話3 LIKE N'%" + sqlNamae + "%' or 電話4 LIKE N'%" + sqlNamae + "%' or 電話5 LIKE N'%" + sqlNamae + "%' " _
                  & "ORDER BY 番号"
            End If
            SrchSQLdata顧客(strsql)
            Application.DoEvents()

            rrr = Data顧客.DGV.Rows.Count.ToString
            If rrr <> 0 Or Len(Namae) <= 4 Then
                Exit Do
            End If
            Namae = Namae.Substring(Len(Namae) - 4)
        Loop
        If rrr = 1 Then
            Data顧客.No.Text = Data顧客.DGV.Item(1, 0).Value
            data顧客Normal(True)
            電話履歴更新(tmpstr, Data顧客.名前.Text)

        ElseIf rrr = 0 Then
            ' The notice shows the shortened Namae, not the number originally typed.
            SendMEssageToAttention("■ " + Namae + "　に該当がありませんでした。■")
            data顧客Normal(True)
        Else
            data顧客Max()
            Data顧客.DGV.Visible = True
            Application.DoEvents()
        End If
        ' A miss on a four-character search, whether typed or shortened, opens the web search with
        ' the number as originally typed.
        If rrr = 0 And Len(Namae) = 4 Then
            電話番号Web検索(tmpstr)
        End If
    End Sub
    ''' <summary>
    ''' Loads the search page, writes TelNum into the element named "q" and clicks "btnG"; a failed
    ''' click is ignored and the number stays in the box.
    ''' </summary>
    Sub 電話番号Web検索(ByVal TelNum As String)
        WB.Show()
        WB.Web.Navigate("https://www.google.co.jp/")

        ' Busy-waits with DoEvents until the page finishes loading. Other UI events keep running
        ' meanwhile; closing the browser window ends the search.
        Do While WB.Web.ReadyState <> WebBrowserReadyState.Complete
            Windows.Forms.Application.DoEvents()
            If Not WB.Visible Then Exit Sub
        Loop
        ' A short pause after loading completes, before the search box is written.
        System.Threading.Thread.Sleep(100)
        WB.Web.Document.All.Item("q").InnerText = TelNum

        Windows.Forms.Application.DoEvents()
        Try
            WB.Web.Document.All.Item("btnG").InvokeMember("click")
        Catch ex As Exception

        End Try

        Do While WB.Web.ReadyState <> WebBrowserReadyState.Complete
            Windows.Forms.Application.DoEvents()
            If Not WB.Visible Then Exit Sub
        Loop

    End Sub
    '-----------------------------------------------------------
    '住所からマップへ
    '-----------------------------------------------------------
    Sub 地図検索(ByVal strAdd As String)

        '市区町村までだったり番地までだったりを調整する場合はここで
        Dim strurl As String
        strurl = "http://maps.google.co.jp/maps?hl=ja&q="
        ' UrlEncode turns the address into a query-string value, spaces becoming +, and z=15 sets
        ' the starting zoom.
        strurl = strurl & System.Web.HttpUtility.UrlEncode(strAdd) & "&lr=lang_ja&um=1&ie=UTF-8&sa=N&tab=wl&z=15"

        ' Opens the address with the system's default handler for http links rather than inside
        ' this program.
        System.Diagnostics.Process.Start(strurl)

    End Sub

End Module
