' Shared helpers for the forms. They highlight the current input box and place the kana-input
' window beside its form, and read a mail template and a list of items from Shift-JIS files. They
' also load staff names from the WebRsvCfg database into fixed 31-row grids, show one month's
' payment table, and pick and derive the data folders. They work on the forms' default instances
' and on module-level fields such as AppDir, SetteiDir, MailDir, Stuff, M_SubJect and M_Body.
' SetDataDir has to run before ReadEmailData, KoumokuToDGV and 収支表示, because those build their
' paths from the folder fields it sets.
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Linq
Imports System.Management
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.ComponentModel
Imports System.IO.Compression

Partial Module Module1

    ''' <summary>
    ''' Tform is late bound, so it must expose TxtBox, obj and Controls. The sender's name is kept
    ''' in both text boxes, and that control is then looked up in the form and tinted light yellow.
    ''' </summary>
    Public Sub SetOBJtextandTextBoxBcIvory(Tform As Object, sender As Object, inpKANA As Boolean)

        TextBoxBCWhite(Tform)
        Try
            ' When the sender is not a TextBox the cast throws, and TxtBox keeps its previous
            ' text, so obj then names the control that was current before.
            Tform.TxtBox.Text = DirectCast(sender, TextBox).Name
            Debug.Print(Tform.TxtBox.Text)
        Catch ex As Exception
        End Try
        Tform.obj.Text = Tform.TxtBox.Text
        Debug.Print(Tform.obj.Text)
        ' An empty name leaves nothing to look up, so the tint and the kana window are skipped.
        If Len(Tform.obj.Text) = 0 Then Exit Sub

        ' Passing True makes Find also search controls nested inside panels and other containers,
        ' not only the form's direct children.
        Dim btn As Control() = Tform.Controls.Find(Tform.obj.Text, True)

        Try
            Tform.obj.Text = DirectCast(btn(0), TextBox).Name.ToString
        Catch ex As Exception
        End Try

        If btn.Length > 0 Then
            Try
                DirectCast(btn(0), TextBox).BackColor = Color.LightYellow
                DirectCast(btn(0), ComboBox).BackColor = Color.LightYellow
            Catch ex As Exception
            End Try
        Else
            Try
                DirectCast(btn(0), TextBox).BackColor = Color.White
                DirectCast(btn(0), ComboBox).BackColor = Color.White
            Catch ex As Exception
            End Try
        End If

        If inpKANA = True Then InpかなShow(Tform)

        ' The grid handler is called with no sender and no event arguments, so it must not depend
        ' on them.
        If Tform.Name = "inpパーマ" Or Tform.Name = "inpカラー" Then
            Tform.DGV_MouseLeave(Nothing, Nothing)
        End If

    End Sub
    ''' <summary>
    ''' A black KanaKey foreground acts as the on switch. The window is placed at the form's top, 10
    ''' pixels to the right of its right edge; otherwise it is hidden.
    ''' </summary>
    Sub InpかなShow(Tform)
        If カルテ.KanaKey.ForeColor = Color.Black Then

            inpかな.Frm.Text = Tform.Name

            inpかな.Top = Tform.Top
            inpかな.Left = Tform.Left + Tform.Width + 10
            inpかな.Show()
            inpかな.TopMost = True

            If Tform.text = "data顧客" Then
                ' For the customer form the window goes just right of the 名前 field instead. If
                ' that is past MdiParentWidthMax it is pulled back, e.g. 1300 with a maximum of
                ' 1280 and a width of 200 gives 1280 - 200 - 4 = 1076.
                inpかな.Left = Data顧客.Panel1.Left + Data顧客.名前.Left + Data顧客.名前.Width + 10
                If inpかな.Left > MdiParentWidthMax Then inpかな.Left = MdiParentWidthMax - inpかな.Width - 4
                inpかな.Top = inpかな.Top + Data顧客.MenuStrip2.Height
            End If
        Else
            inpかな.Hide()

        End If
        ' The text of Tform.ToString picks which form gets the focus back after the kana window
        ' has been shown or hidden.
        Select Case Tform.ToString
            Case "data顧客"
                Data顧客.Focus()
            Case "dataQA"
                DataQA.Focus()
            Case "inpカット"
                Inpカット.Focus()
            Case "inpパーマ"
                inpパーマ.Focus()
            Case "inpカラー"
                inpカラー.Focus()
            Case Else
        End Select
    End Sub

    <MethodImpl(MethodImplOptions.NoInlining Or MethodImplOptions.NoOptimization)>
    Sub ChkErrMess(ErrText)

        ' A message containing "別のプロセス" means a file is held by another process. The user is told,
        ' and End stops the whole application at once.
        If InStr(ErrText, "別のプロセス") Then
            MsgBox("ファイルの占有を解除してから再度アプリケーションを起動してください。")
            End
        End If

    End Sub
    ''' <summary>
    ''' The Attention window is sized 5 pixels larger than its Message label, and DoEvents lets it
    ''' paint before the caller goes on.
    ''' </summary>
    Sub SendMEssageToAttention(Message As String)

        Attention.Message.Text = Message
        Attention.Width = Attention.Message.Width + 5
        Attention.Height = Attention.Message.Height + 5
        Attention.Timer1.Enabled = True
        Attention.Show()
        My.Application.DoEvents()

        ' Past ten counted errors, a further message box is shown as well.
        If Errcount > 10 Then MsgBox("エラーが発生しました。プログラムは停止します。")

    End Sub
    ''' <summary>
    ''' The template file is MailDir &amp; MailType &amp; ".dat". Its first line becomes the subject
    ''' and every later line is added to the body with CRLF, e.g. lines "件名","A","B" give subject
    ''' "件名" and body "A" CRLF "B" CRLF.
    ''' </summary>
    Public Sub ReadEmailData(MailType As String)
        Try
            ' CreateDirectory does nothing for folders that already exist, so this only makes sure
            ' init and init\mail are there.
            Dim di As DirectoryInfo = Directory.CreateDirectory(SetteiDir)
            di = Directory.CreateDirectory(MailDir)
        Catch ex As Exception
        End Try
        Dim fileName As String = MailDir & MailType & ".dat"

        Try
            Dim di As DirectoryInfo = Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception
        End Try
        Try
            Dim sjisEnc As Encoding = Encoding.GetEncoding("shift_jis")
            ' ファイルをすべて読み込む場合
            Dim AccLine As String()
            ' An empty, short or unreadable file gives an empty subject or body, never the last ones.
            M_SubJect = ""
            M_Body = ""
            AccLine = File.ReadAllLines(fileName, sjisEnc)
            ' UBound of an empty array is -1, so an empty file leaves both values empty.
            If UBound(AccLine, 1) >= 0 Then
                M_SubJect = AccLine(0)
                Dim ii As Integer = UBound(AccLine, 1)
                Dim ccl As Integer
                For ccl = 1 To ii
                    M_Body = M_Body & AccLine(ccl) & vbCrLf
                Next
            End If
        Catch ex As Exception
            Message_Show("ReadEmailData ■　" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' frm chooses the month database. "inp金種" uses the current year and month, and "会計." uses the
    ''' Nen and Tuki boxes. Year Y and month 3 give "Y\3", so PaymentDir &amp; "Y\3.mdf" must exist;
    ''' the month is not zero-padded.
    ''' </summary>
    Sub 収支表示(frm As String)

        Dim Ds1 As New DataSet
        Dim SqlCnt1 As New SqlConnection
        Dim SqlCmd1 As New SqlCommand

        Dim Dir As String = ""
        Select Case frm
            Case "inp金種"
                Dir = Date.Now.Year.ToString & "\" & Date.Now.Month.ToString
            Case "会計."
                Dir = 会計.Nen.Text & "\" & 会計.Tuki.Text
            Case ""
        End Select
        If File.Exists(PaymentDir & Dir & ".mdf") Then
        Else
            Message_Show(Dir & "月度の 収支は存在しません。")
            Return
        End If
        ' The connection string is only built after the .mdf file was found, so a missing month
        ' ends with a message and no connection attempt.
        SqlCnt1.ConnectionString = SQL_FN_Dir & "Payment\" & Dir & SQL_FN_Ext

        Dim sql, id As String
        id = ""
        Dim 氏名 As String = frm候補.Obj.Text

        sql = "SELECT * FROM T_Payment"

        Dim da As SqlDataAdapter
        Dim dataFileName = sql

        Try
            ' The data adapter opens and closes the connection itself, so the connection is never
            ' opened here.
            da = New SqlDataAdapter(dataFileName, SqlCnt1.ConnectionString)
            da.Fill(Ds1, "TEST")
            Select Case frm
                Case "inp金種"
                    inp金種.DGV_syuusi.DataSource = Ds1.Tables("TEST")
                Case "会計."
                    会計.DGV_Syuusi.DataSource = Ds1.Tables("TEST")
                Case ""
            End Select
        Catch ex As Exception
            Message_Show(ex.Message)
        End Try

        Select Case frm
            Case "inp金種"
                ' Only the inp金種 grid has sorting turned off for every column.
                For Each Colll As DataGridViewColumn In inp金種.DGV_syuusi.Columns
                    Colll.SortMode = DataGridViewColumnSortMode.NotSortable
                Next

            Case "会計."

            Case ""

        End Select

    End Sub

    ''' <summary>
    ''' Fills Stuff(1) to Stuff(30) and the set担当者 number labels with staff numbers 1 to 30. Stuff
    ''' must therefore allow index 30.
    ''' </summary>
    Sub ReadStuffData()

        Dim SqlCnt As New SqlConnection
        Dim SqlCmd As New SqlCommand

        SqlCnt.ConnectionString = SQL_FN_Dir & "WebRsvCfg" & SQL_FN_Ext

        ' Retries the open until it succeeds. ChkErrMess may end the program first; otherwise a
        ' message is shown and ChkSql runs before the next try.
        While True

            Try
                SqlCnt.Open()
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then '削除禁止
                    '　パスワードが変更されています。
                End If
                ChkErrMess(ex.Message)
                Message_Show(ex.Message)
                ChkSql()
                My.Application.DoEvents()
                Continue While
            End Try
            Exit While
        End While

        SqlCmd.Connection = SqlCnt

        Dim NowRec As Integer = 1
        Do
            Try
                Dim Idstr As String = Trim(Str(NowRec))
                set担当者.bangou(NowRec).Text = Idstr
                SqlCmd.CommandText = "SELECT スタッフ名 FROM T_スタッフ where 番号=" & Idstr
                ' A failed lookup, such as a conversion error, is swallowed and leaves that entry
                ' as it was, and the loop goes on to the next number.
                Stuff(NowRec) = SqlCmd.ExecuteScalar
            Catch ex As Exception
            End Try
            My.Application.DoEvents()
            NowRec = NowRec + 1

        Loop Until NowRec > 30

        SqlCnt.Close()
        SqlCnt.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the same 30 names into a local Stuff array, which hides the module's array, at index
    ''' number - 1. They go into a one-column grid: row 0 is "担当なし" and row r holds staff number r.
    ''' </summary>
    Sub TantouToDGV(Tform As String)

        Dim SqlCnt As New SqlConnection
        Dim SqlCmd As New SqlCommand

        SqlCnt.ConnectionString = SQL_FN_Dir & "WebRsvCfg" & SQL_FN_Ext

        While True

            Try
                SqlCnt.Open()
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then '削除禁止
                    '　パスワードが変更されています。
                End If
                ChkErrMess(ex.Message)
                Message_Show(ex.Message)
                ChkSql()
                My.Application.DoEvents()
                Continue While
            End Try
            Exit While
        End While

        SqlCmd.Connection = SqlCnt

        Dim NowRec As Integer = 1
        Dim Stuff(30) As String   '初期化
        Do
            Try
                Dim Idstr As String = Trim(Str(NowRec))
                SqlCmd.CommandText = "SELECT スタッフ名 FROM T_スタッフ where 番号=" & Idstr
                Stuff(NowRec - 1) = SqlCmd.ExecuteScalar
            Catch ex As Exception
            End Try
            My.Application.DoEvents()
            NowRec = NowRec + 1

        Loop Until NowRec > 30

        SqlCnt.Close()
        SqlCnt.Dispose()

        Try
            Select Case Tform
                Case "inpカット"
                    Inpカット.DGV削除.Visible = False
                    ' The grid is unbound first, because ColumnCount and RowCount cannot be set
                    ' while a DataSource is attached.
                    Inpカット.DGV.DataSource = Nothing
                    Inpカット.DGV.ColumnCount = 1
                    Inpカット.DGV.RowCount = 31
                    Inpカット.DGV(0, 0).Value = "担当なし"
                    NowRec = 1
                    Do
                        Inpカット.DGV(0, NowRec).Value = Stuff(NowRec - 1)
                        NowRec = NowRec + 1

                    Loop Until NowRec > 30

                Case "inpパーマ"
                    inpパーマ.DGV削除.Visible = False
                    inpパーマ.DGV.DataSource = Nothing
                    inpパーマ.DGV.ColumnCount = 1
                    inpパーマ.DGV.RowCount = 31
                    inpパーマ.DGV(0, 0).Value = "担当なし"
                    NowRec = 1
                    Do
                        inpパーマ.DGV(0, NowRec).Value = Stuff(NowRec - 1)
                        NowRec = NowRec + 1

                    Loop Until NowRec > 30
                    ' Under Mono the column keeps the width it got while empty (5 pixels, no name
                    ' shown, a click beside it hit no cell): it is sized to the names.
                    inpパーマ.DGV.AutoResizeColumns()
                Case "inpカラー"
                    inpカラー.DGV削除.Visible = False
                    inpカラー.DGV.DataSource = Nothing
                    inpカラー.DGV.ColumnCount = 1
                    inpカラー.DGV.RowCount = 31
                    inpカラー.DGV(0, 0).Value = "担当なし"
                    NowRec = 1
                    Do
                        inpカラー.DGV(0, NowRec).Value = Stuff(NowRec - 1)
                        NowRec = NowRec + 1

                    Loop Until NowRec > 30
                    inpカラー.DGV.AutoResizeColumns()
                ' ReVisitRate gets the same list but has no delete grid to hide.
                Case "ReVisitRate"
                    ReVisitRate.DGV.DataSource = Nothing
                    ReVisitRate.DGV.ColumnCount = 1
                    ReVisitRate.DGV.RowCount = 31
                    ReVisitRate.DGV(0, 0).Value = "担当なし"
                    NowRec = 1
                    Do
                        ReVisitRate.DGV(0, NowRec).Value = Stuff(NowRec - 1)
                        NowRec = NowRec + 1

                    Loop Until NowRec > 30
                Case Else
            End Select
        Catch ex As Exception
            Message_Show("TantouToDGV ■　" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' The first 30 lines of init\koumoku.dat go into rows 1 to 30, and row 0 stays empty. A
    ''' shorter or missing file throws inside the try, leaving the grid partly filled with no
    ''' message.
    ''' </summary>
    Sub KoumokuToDGV(Tform As String)

        Dim fileName As String = SetteiDir & "koumoku.dat"

        Try
            Dim di As DirectoryInfo = Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception
        End Try
        Try
            Dim sjisEnc As Encoding = Encoding.GetEncoding("shift_jis")
            ' ファイルをすべて読み込む場合
            Dim AccLine As String()
            AccLine = File.ReadAllLines(fileName, sjisEnc)


            Select Case Tform
                Case "inpカット"
                    Inpカット.DGV.DataSource = Nothing
                    Inpカット.DGV.ColumnCount = 1
                    Inpカット.DGV.RowCount = 31
                    Dim ci As Integer
                    For ci = 1 To 30
                        Inpカット.DGV(0, ci).Value = AccLine(ci - 1)
                    Next
                Case "inpパーマ"
                    inpパーマ.DGV.DataSource = Nothing
                    inpパーマ.DGV.ColumnCount = 1
                    inpパーマ.DGV.RowCount = 31
                    Dim ci As Integer
                    For ci = 1 To 30
                        inpパーマ.DGV(0, ci).Value = AccLine(ci - 1)
                    Next
                    ' Sized to the names under Mono, as in TantouToDGV.
                    inpパーマ.DGV.AutoResizeColumns()
                Case "inpカラー"
                    inpカラー.DGV.DataSource = Nothing
                    inpカラー.DGV.ColumnCount = 1
                    inpカラー.DGV.RowCount = 31
                    Dim ci As Integer
                    For ci = 1 To 30
                        inpカラー.DGV(0, ci).Value = AccLine(ci - 1)
                    Next
                    inpカラー.DGV.AutoResizeColumns()
                Case Else
            End Select

        Catch ex As Exception
        End Try
    End Sub
    Sub SetAppDir()

        AppDir = My.Settings.AppDir
        Dim FolderBrowserDialog1 As New System.Windows.Forms.FolderBrowserDialog
        FolderBrowserDialog1.Description = "現在のフォルダ [" & AppDir & "]" & vbCrLf & "店舗データフォルダを設定してください。（キャンセルで終了）"
        FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        '最初に選択するフォルダを指定する（RootFolder以下にあるフォルダである必要がある）
        FolderBrowserDialog1.SelectedPath = AppDir
        'デフォルトでTrue
        FolderBrowserDialog1.ShowNewFolderButton = False
        'ダイアログを表示する
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            ' A folder without Candidates.mdf is refused and the method returns, so neither the
            ' setting nor the restart happens.
            If File.Exists(FolderBrowserDialog1.SelectedPath & "\Candidates.mdf") Then
            Else
                MsgBox("データが含まれていないようです。選択しなおしてください。")
                Exit Sub
            End If
            ' The Len check is needed because InStr with an empty search string returns 1, which
            ' would warn for every folder. The warning does not stop the folder from being saved.
            If InStr(FolderBrowserDialog1.SelectedPath, My.Settings.BackUpDir) > 0 And Len(My.Settings.BackUpDir) > 0 Then
                Dim msg As String
                msg = "FolderBrowserDialog1.SelectedPath[" & FolderBrowserDialog1.SelectedPath & "]" & vbCrLf
                msg = msg & "My.Settings.BackUpDir[" & My.Settings.BackUpDir & "]" & vbCrLf
                msg = msg & "バックアップディレクトリに設定しないでください。内容が保証されません。"
                MsgBox(msg)
            Else
            End If
            ' Saved to My.Settings so that SetDataDir picks up the new folder on the next start.
            AppDir = FolderBrowserDialog1.SelectedPath
            My.Settings.AppDir = FolderBrowserDialog1.SelectedPath
            My.Settings.Save()
        End If
        FolderBrowserDialog1.Dispose()

        My.Application.DoEvents()

        ' The program at the fixed path is started even after Cancel. This instance closes カルテ and
        ' exits once the new process is waiting for input.
        Dim p As Process = Nothing

        Try
            ' プロセスの開始
            p = Process.Start("C:\SalonAppliB\bin\SalonAppli.exe", "LAUNCH_ARGUMENT_PLACEHOLDER")

            ' アイドル状態になるまで待機
            If p.WaitForInputIdle() Then
                カルテ.Close()
                Application.Exit()
            End If
        Catch ex As System.ComponentModel.Win32Exception
            ' Not installed at that path (as under Mono): this instance ends all the same, and is
            ' started again by hand.
            End
        Finally
            ' リソースを解放
            If Not p Is Nothing Then
                ' Close and Dispose only release this process handle; the program started above
                ' keeps running.
                Try
                    p.Close()
                Finally
                    p.Dispose()
                End Try
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Every folder is derived from AppDir and ends with a separator, so callers append file names
    ''' directly, e.g. SetteiDir &amp; "koumoku.dat". MailDir sits inside SetteiDir.
    ''' </summary>
    Sub SetDataDir()
        AppDir = My.Settings.AppDir
        カルテ.DataDir.Text = My.Settings.AppDir
        SetteiDir = AppDir & "\init\"
        MailDir = SetteiDir & "mail\"
        JurnalDir = AppDir & "\Jurnal\"
        PaymentDir = AppDir & "\Payment\"
        DenomiDir = AppDir & "\Denomi\"
        ReservDir = AppDir & "\Reserv\"
        OrgDir = AppDir & "\org\"
        ' Photos are written by GDI+ (Image.Save), which takes the path as it is, so "/" (which
        ' Windows also takes) rather than "\".
        PicDir = AppDir & "/Pic/"
    End Sub


End Module
