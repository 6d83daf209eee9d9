' Handles the checkout print flow and keeps the register's records. Each sale is written as a row
' in a monthly journal database, where a year folder holds one file per month, and the customer's
' previous visit is marked as attended. Register and discount settings are loaded and saved as
' Shift_JIS text files. 印字_Click runs the steps in a fixed order: it prints, resets the table
' view, marks the earlier visit, writes the journal, saves and advances the register table,
' refreshes the customer and clears the amounts. ジャーナル記録 calls ジャーナル作成 to build the month's files
' from a template when they are missing.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports System.Management
Imports System.IO
Imports System
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class inpレジ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shifts saved register tables down by one slot from Tblnum. Each later table is loaded into
    ''' the form and saved one slot lower, and then Tblnum is shown again. For example, with
    ''' ReziTblMax 3 and Tblnum 1, table 2 is saved as 1, then table 3 is saved as 2, and then table
    ''' 1 is displayed. With only one table there is nothing to shift, so the method returns before
    ''' touching the display.
    ''' </summary>
    Private Sub DecレジTbl(ByVal Tblnum As Integer)
        If M_設定.ReziTblMax = 1 Then Exit Sub
        For Cnt = Tblnum To M_設定.ReziTblMax - 1
            レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), Trim(Str(Cnt + 1)))
            レジ保存(Trim(Str(Cnt)))
        Next
        レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), Tblnum)
    End Sub

#Region "Mouse Click Event"
    ''' <summary>
    ''' Cancels the register: hides this form, restores the buttons and panels it hid, brings
    ''' Dataカット back and re-enables 会計.
    ''' </summary>
    Private Sub 中止_Click(sender As Object, e As EventArgs) Handles 中止.Click
        Me.Hide()
        TopMost = False
        削除.Visible = True
        印字.Visible = True
        PrtOut.Visible = True
        Panel.Visible = True
        Copy.Visible = True
        Panel_RaitenKaisu.Visible = False
        Dataカット.Show()
        会計.Enabled = True
    End Sub

    Private Sub データクリア_Click(sender As Object, e As EventArgs) Handles データクリア.Click
        ' Pending UI events are processed first, then every item amount is reset to 0 and every
        ' tax and total field is blanked.
        System.Windows.Forms.Application.DoEvents()
        For i As Integer = 1 To M_設定.KaikeiKoumokuMax
            金額(i).Text = 0
            税額(i).Text = ""
        Next
        小計.Text = ""
        消費税.Text = ""
        合計.Text = ""
        釣り銭.Text = ""
    End Sub

    Private Sub 印字_Click(sender As Object, e As EventArgs) Handles 印字.Click
        ' The form is disabled for the whole sequence and DataMess shows progress. DoEvents after
        ' each message lets the message repaint before the next slow step.
        dataForm_Enabled_False()
        DataMess.Mess2.Text = "印刷の準備をしています。"
        DataMess.Show()
        System.Windows.Forms.Application.DoEvents()
        ' Printer properties are applied before Print, so the page handler uses the current
        ' printer settings.
        SetPrnProp2()
        DataMess.Hide()
        DataMess.Mess2.Text = "しばらくお待ちください。"
        DataMess.Show()
        System.Windows.Forms.Application.DoEvents()
        ' Any print error is swallowed, so the sale is still recorded below even if printing
        ' fails.
        Try
            PrintDocument1.Print()
        Catch ex As Exception

        End Try

        Dataカット.Show()
        Me.Hide()
        System.Windows.Forms.Application.DoEvents()

        印字.Enabled = False
        ' When a table other than 0 is shown, this switches TblNum to 0 and reloads table 0. The
        ' レジ保存 call below then saves into slot 0.
        InpレジHyouzi_Zero()
        DataMess.Hide()
        DataMess.Mess2.Text = "データを記録しています。"
        DataMess.Show()
        System.Windows.Forms.Application.DoEvents()
        来店済み記録()
        Call 来店回数更新()
        Hiduke.Text = Date.Today.Date.ToShortDateString

        印字.BackgroundImage = My.Resources.ggray_revev
        ジャーナル記録(True)
        レジ保存(TblNum.Text)
        ' The table is saved before it is advanced, so the current slot holds this sale.
        IncレジTbl()
        顧客来店データ更新()
        Call 顧客データ表示()
        データクリア_Click(Nothing, Nothing)
        印字.Enabled = True

        Me.Hide()
        DataMess.Hide()
        dataForm_Enabled_True()
    End Sub

    ''' <summary>
    ''' Resets the page counter so the preview starts at page 0, then shows PrintDocument1 in a
    ''' 500×500 preview. Errors are shown in a message box rather than raised.
    ''' </summary>
    Private Sub PRNOut()
        Dim mExcp As Exception
        m_currentPage = 0

        With PrintPreviewDialog1
            .Document = PrintDocument1
            .ShowIcon = True
            .Width = 500
            .Height = 500
            '#Net 2008 and above
            .UseAntiAlias = True
        End With
        Try
            PrintPreviewDialog1.ShowDialog(Me)
        Catch ex As Exception
            mExcp = ex
            MsgBox(mExcp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same preview as PRNOut, except that the document's print controller is saved before the
    ''' dialog and put back afterwards.
    ''' </summary>
    Private Sub PRNPreV()
        Dim mExcp As Exception
        m_currentPage = 0

        With PrintPreviewDialog1
            .Document = PrintDocument1
            .ShowIcon = True
            .Width = 500
            .Height = 500
            '#Net 2008 and above
            .UseAntiAlias = True
        End With
        ' Mono's preview leaves its own controller on the document; the one it had is put back.
        Dim pc As PrintController = PrintDocument1.PrintController
        Try
            PrintPreviewDialog1.ShowDialog(Me)
        Catch ex As Exception
            mExcp = ex
            MsgBox(mExcp.Message)
        End Try
        ' Restored after the dialog, whether or not it threw.
        PrintDocument1.PrintController = pc
    End Sub
#End Region


    Public Sub InpレジHyouzi_Zero()
        ' Does nothing when table 0 is already current; a non-numeric TblNum also counts as 0
        ' here.
        If Val(TblNum.Text) = 0 Then Exit Sub
        TblNum.Text = "0"
        レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), 0)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Marks the customer's previous visit as attended in the journal for that visit's month. It
    ''' does nothing when Hiduke is empty, when the previous date cannot be parsed, or when the
    ''' previous date is today.
    ''' </summary>
    Private Sub 来店済み記録()
        Dim SQLa_Conn = New SqlConnection()
        Dim SQLa_Comm = New SqlCommand()
        Dim MaxRecCount, KokNum As Integer
        Dim _Yyyy, _Mm, WWW As String
        Dim d1 As Date
        If Len(Hiduke.Text) = 0 Then Exit Sub

        Try
            If Date.Now.Date = DateTime.Parse(Data顧客.DateZenkai.Text) Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try

        d1 = Date.Parse(Data顧客.DateZenkai.Text)
        _Yyyy = d1.Year.ToString
        _Mm = d1.Month.ToString
        ' The year\month pair picks the journal file. A previous date of 2023-05-14 gives
        ' "2023\5", so the connection points at Jurnal\2023\5. A previous date in January 1900
        ' skips the update.
        WWW = _Yyyy & "\" & _Mm
        If WWW = "1900\1" Then Exit Sub
        SQLa_Conn.ConnectionString = M_設定.SQL_FN_Dir & "Jurnal\" & WWW & M_設定.SQL_FN_Ext
        Try
            SQLa_Conn.Open()
        Catch ex2 As Exception
            ' A failed open whose message contains operating system error 5 exits silently; any
            ' other failure is passed to SendMEssageToAttention first.
            If InStr(ex2.Message, "オペレーティング システム エラー 5:") Then
            Else
                SendMEssageToAttention(ex2.Message)
                System.Windows.Forms.Application.DoEvents()
            End If
            Exit Sub
        End Try
        SQLa_Comm.Connection = SQLa_Conn
        MaxRecCount = 0
        KokNum = 0
        SQLa_Comm.CommandText = "SELECT COUNT(*) AS Expr1 FROM Tbl1"
        MaxRecCount = SQLa_Comm.ExecuteScalar
        ' Rows are assumed to be numbered 1 to COUNT(*). Each row's 顧客番号 is read and only the
        ' first match is updated, after which the loop stops. For example, with 3 rows and the
        ' customer in row 2, row 2 is set to 来店済 and row 3 is never read. If a read fails, KokNum
        ' keeps the previous row's value.
        For idx = 1 To MaxRecCount
            SQLa_Comm.CommandText = "SELECT 顧客番号 FROM Tbl1 where 番号=" & Str(idx)
            Try
                KokNum = Val(SQLa_Comm.ExecuteScalar)
                Debug.Print(KokNum)
            Catch ex As Exception

            End Try
            If KokNum = Val(Data顧客.No.Text) Then
                SQLa_Comm.CommandText = "UPDATE Tbl1 SET 来店未来店=N'来店済' where 番号= " & idx.ToString
                Try
                    SQLa_Comm.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                    ChkErrMess(ex.Message)
                End Try
                Exit For
            End If
        Next
        SQLa_Conn.Close()
        SQLa_Conn.Dispose()
    End Sub

    Private Sub 設定_Click(sender As Object, e As EventArgs)
        If 項目(1).BackColor = Color.PaleGoldenrod Then
            種別設定.Visible = False
            inp項目.Visible = False
        End If
        ' Toggles edit highlighting. If the labels were highlighted, the type and item editors are
        ' hidden above, then 設定 and every item and type label switch between PaleGoldenrod and
        ' Transparent together.
        Select Case 設定.BackColor
            Case Color.PaleGoldenrod
                設定.BackColor = Color.Transparent
                For i As Integer = 1 To M_設定.KaikeiKoumokuMax
                    項目(i).BackColor = Color.Transparent
                    種別(i).BackColor = Color.Transparent
                Next

            Case Else
                設定.BackColor = Color.PaleGoldenrod
                For i As Integer = 1 To M_設定.KaikeiKoumokuMax
                    項目(i).BackColor = Color.PaleGoldenrod
                    種別(i).BackColor = Color.PaleGoldenrod
                Next

        End Select
    End Sub

    Private Sub RESERVAID_Click(sender As Object, e As EventArgs)
        Dim Idx As Integer = -1
        ' Finds the sender's index in RESERVAID, starting from 1, and stores it in IndexNum. If
        ' the sender is not found, IndexNum keeps its previous value.
        For i As Integer = 1 To RESERVAID.Length - 1
            If RESERVAID(i).Equals(sender) Then
                IndexNum.Text = i
                Exit For
            End If
        Next
        ' The input box is placed over the clicked row: row 3 sits at InitPosY + 3 × LblHeight,
        ' aligned with lblID.
        InpRESERVAID.Top = InitPosY + LblHeight * IndexNum.Text
        InpRESERVAID.Left = lblID.Left
        InpVisible_False()
        InpRESERVAID.Text = RESERVAID(IndexNum.Text).Text
        InpRESERVAID.Visible = True
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click
    End Sub

    Private Sub 種別_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub 印字設定_Click(sender As Object, e As EventArgs) Handles 印字設定.Click
        ' Printer properties are applied first so the settings panel opens with them.
        SetPrnProp2()
        プリンタ設定.Visible = True
    End Sub

    ''' <summary>
    ''' Same toggle as 設定_Click, run when 設定 is clicked.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles 設定.Click
        If 項目(1).BackColor = Color.PaleGoldenrod Then
            種別設定.Visible = False
            inp項目.Visible = False
        End If
        Select Case 設定.BackColor
            Case Color.PaleGoldenrod
                設定.BackColor = Color.Transparent
                For i As Integer = 1 To M_設定.KaikeiKoumokuMax
                    項目(i).BackColor = Color.Transparent
                    種別(i).BackColor = Color.Transparent
                Next

            Case Else
                設定.BackColor = Color.PaleGoldenrod
                For i As Integer = 1 To M_設定.KaikeiKoumokuMax
                    項目(i).BackColor = Color.PaleGoldenrod
                    種別(i).BackColor = Color.PaleGoldenrod
                Next

        End Select

    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' With Setnum True, a new journal row is added for the current month. With Setnum False, the
    ''' existing row Rec_Num is rewritten in the journal whose year and month are shown on 会計.
    ''' </summary>
    Private Sub ジャーナル記録(ByVal Setnum As Boolean)
        Dim NewRec As Boolean = True
        Dim SQLa_Conn = New SqlConnection()
        Dim SQLa_Comm = New SqlCommand()
        Dim _Nen, _Tuki As Integer
        Dim _Yyyy, _Mm As String
        Dim WWW As String = ""

        Select Case Setnum
            Case True
            Case Else
                WWW = 会計.Nen.Text & "\" & 会計.Tuki.Text
                _Nen = Val(会計.Nen.Text)
                _Tuki = Val(会計.Tuki.Text)
        End Select

        Select Case Setnum
            Case True
                _Yyyy = Date.Now.Year.ToString
                _Mm = Date.Now.Month.ToString
                WWW = _Yyyy & "\" & _Mm
                _Nen = Date.Now.Year
                _Tuki = Date.Now.Month
        End Select

        ' The month's database is built from the template when its .mdf is missing, before any
        ' connection is tried.
        If System.IO.File.Exists(M_設定.JurnalDir & WWW & ".mdf") Then
        Else
            ジャーナル作成(_Nen, _Tuki)
        End If
        SQLa_Conn.ConnectionString = M_設定.SQL_FN_Dir & "Jurnal\" & WWW & M_設定.SQL_FN_Ext
        ' Opening is retried until it succeeds, with ChkSql called between attempts, so this
        ' blocks while the server is unreachable.
        Do While True
            Try
                SQLa_Conn.Open()
                Exit Do
            Catch ex As Exception
                Message_Show("ジャーナル記録■" & ex.Message)
                ChkSql()
            End Try
        Loop
        SQLa_Comm.Connection = SQLa_Conn
        Dim Myfmt As String = ""
        Dim RecNo As Integer
        If Setnum Then
            ' The new row number is COUNT(*) + 1: with 41 rows the row inserted is 42. The insert
            ' creates the row and the UPDATE below fills it; an insert error is ignored.
            SQLa_Comm.CommandText = "SELECT COUNT(*) AS Expr1 FROM Tbl1"
            RecNo = SQLa_Comm.ExecuteScalar
            RecNo = RecNo + 1
            SQLa_Comm.CommandText = "INSERT INTO Tbl1 (番号) VALUES('" & Trim(Str(RecNo)) & "')"
            Try
                SQLa_Comm.ExecuteScalar()
            Catch ex As Exception
            End Try
            Myfmt = "番号='" & Trim(Str(RecNo)) & "', "
            Myfmt = Myfmt & "日付='" & Date.Today.Date & "', "
            Myfmt = Myfmt & "時刻='" & TimeOfDay & "', "
            Myfmt = Myfmt & "顧客番号='" & Trim(Str(Val(Data顧客.No.Text))) & "', "
            Myfmt = Myfmt & "氏名= @Shimei, "
            SQLa_Comm.Parameters.AddWithValue("@Shimei", Data顧客.名前.Text)
            Myfmt = Myfmt & "来店回数=@RaitenKaisu, "
            SQLa_Comm.Parameters.AddWithValue("@RaitenKaisu", Data顧客.来店回数.Text)
            Myfmt = Myfmt & "来店未来店=N'未来店', "
            Myfmt = Myfmt & "syutantou =  @Syutantou, "
            SQLa_Comm.Parameters.AddWithValue("@Syutantou", inp主担当者.Text)
        Else
            ' Edits keep the stored number and take the date from Hiduke; 時刻 is not rewritten.
            RecNo = Rec_Num.Text
            Myfmt = "番号='" & Trim(Str(RecNo)) & "', "
            Myfmt = Myfmt & "日付='" & DateTime.Parse(Hiduke.Text) & "', "
            Myfmt = Myfmt & "顧客番号=@KokNum, "
            SQLa_Comm.Parameters.AddWithValue("@KokNum", Kok_Num.Text)
            Myfmt = Myfmt & "氏名= @Shimei, "
            SQLa_Comm.Parameters.AddWithValue("@Shimei", Trim(Kok_Namae.Text))
            Myfmt = Myfmt & "来店回数='" & Str(Val(Text_Raiten.Text)) & "', "
            Myfmt = Myfmt & "来店未来店=@RaitenMiraiten, "
            SQLa_Comm.Parameters.AddWithValue("@RaitenMiraiten", RaitenMiraiten.Text)
            Myfmt = Myfmt & "syutantou =  @Syutantou, "
            SQLa_Comm.Parameters.AddWithValue("@Syutantou", inp主担当者.Text)

        End If
        Myfmt = Myfmt & "合計金額=@Goukei"
        SQLa_Comm.Parameters.AddWithValue("@Goukei", 合計.Text)

        ' Four columns are added per item, each bound to a parameter whose name ends in the index.
        ' For example, item 3 sets syubetu3, kingaku3, tantou3 and Assist3, so 10 items add 40
        ' parameters.
        For idx As Integer = 1 To M_設定.KaikeiKoumokuMax
            Myfmt = Myfmt & ","
            Myfmt = Myfmt & " syubetu" & Trim(Str(idx)) & " =  @syubetu" & Trim(Str(idx)) & ","
            SQLa_Comm.Parameters.AddWithValue("@syubetu" & Trim(Str(idx)), 種別(idx).Text)
            Myfmt = Myfmt & " kingaku" & Trim(Str(idx)) & " =  @kingaku" & Trim(Str(idx)) & ","
            SQLa_Comm.Parameters.AddWithValue("@kingaku" & Trim(Str(idx)), 金額(idx).Text)
            Myfmt = Myfmt & " tantou" & Trim(Str(idx)) & " =  @tantou" & Trim(Str(idx)) & ","
            SQLa_Comm.Parameters.AddWithValue("@tantou" & Trim(Str(idx)), 担当者(idx).Text)
            Myfmt = Myfmt & " Assist" & Trim(Str(idx)) & " =  @Assist" & Trim(Str(idx))
            SQLa_Comm.Parameters.AddWithValue("@Assist" & Trim(Str(idx)), アシスタント(idx).Text)
        Next
        SQLa_Comm.CommandText = "UPDATE Tbl1 SET " & Myfmt & " where 番号= " & Trim(Str(RecNo))
        Try
            SQLa_Comm.ExecuteScalar()
        Catch ex As Exception
            Message_Show("ジャーナル記録■" & ex.Message)
        End Try
        SQLa_Conn.Close()
        SQLa_Conn.Dispose()
        ' Hiduke is set back to today after every write.
        Hiduke.Value = Date.Now.Date
    End Sub

    ''' <summary>
    ''' Creates the journal files for one month: it makes the journal root and the year folder, then
    ''' copies the template .mdf and .ldf as &lt;month&gt;.mdf and &lt;month&gt;_log.ldf. Folder
    ''' errors, such as a folder that already exists, are ignored.
    ''' </summary>
    Public Sub ジャーナル作成(ByVal Nen As Integer, ByVal Tuki As Integer)
        Dim sFolderD, WWW, ccc As String
        Dim SQLa_Conn As SqlConnection

        Try
            MkDir(M_設定.JurnalDir)
        Catch ex As Exception

        End Try

        ''' 年のジャーナルフォルダー作成
        sFolderD = M_設定.JurnalDir & Nen.ToString & "\"
        Try
            MkDir(sFolderD)
        Catch ex As Exception

        End Try

        ''' 月のジャーナルファイル作成
        ccc = Tuki.ToString
        Try
            ' Existing files are overwritten. If the data file copy fails, the method stops; a
            ' failed log copy is reported and the method continues.
            My.Computer.FileSystem.CopyFile(M_設定.AppDir & "\org\Jurnal_org.mdf", sFolderD & ccc & ".mdf", True)
        Catch ex As Exception
            Message_Show(ex.Message)
            Exit Sub
        End Try
        Try
            My.Computer.FileSystem.CopyFile(M_設定.AppDir & "\org\Jurnal_org_log.ldf", sFolderD & ccc & "_log.ldf", True)
        Catch ex As Exception
            Message_Show(ex.Message)
        End Try
        ' Called on the year folder once the files are in place.
        SendCMD_AddEveryOne_AndFullControl(sFolderD)

        WWW = DateTime.Now.Year.ToString & "\" & DateTime.Now.Month.ToString
        SQLa_Conn = New SqlConnection()
        SQLa_Conn.ConnectionString = M_設定.SQL_FN_Dir & "Jurnal\" & WWW & M_設定.SQL_FN_Ext

        ' Retries until a connection opens, calling ChkSql and processing UI events between
        ' attempts.
        Do While True
            Try
                SQLa_Conn.Open()
                Exit Do
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                End If

                Message_Show(ex.Message)
                ChkSql()
                System.Windows.Forms.Application.DoEvents()
            End Try
        Loop
    End Sub

    Private Sub 釣り銭_Click(sender As Object, e As EventArgs) Handles 釣り銭.Click
    End Sub

    Private Sub 設定_TextChanged(sender As Object, e As EventArgs) Handles 設定.TextChanged
    End Sub

    Private Sub IndexNum_TextChanged(sender As Object, e As EventArgs) Handles IndexNum.TextChanged
        ' Str adds a leading space, so "3" becomes " 3". Setting the text fires this handler
        ' again, but Val(" 3") gives " 3" back unchanged, so the recursion stops there.
        IndexNum.Text = Str(Val(IndexNum.Text))
    End Sub

    Private Sub 合計金額設定_Click(sender As Object, e As EventArgs) Handles 合計金額設定.Click
        合計設定.Visible = Not (合計設定.Visible)
    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click
        合計設定.Visible = True
    End Sub

    Private Sub 設定合計金額_Click(sender As Object, e As EventArgs) Handles 設定合計金額.Click
        合計設定.Visible = True
    End Sub

    Private Sub 設定消費税_Click(sender As Object, e As EventArgs) Handles 設定消費税.Click
        inp消費税.Visible = True
    End Sub

    Private Sub Label27_Click(sender As Object, e As EventArgs) Handles Label27.Click
        inp消費税.Visible = True
    End Sub

    Private Sub Label29_Click(sender As Object, e As EventArgs) Handles Label29.Click
        inp消費税.Visible = True
    End Sub

    Private Sub Inp消費税_KeyPress(sender As Object, e As KeyPressEventArgs) Handles inp消費税.KeyPress
        ' Enter commits the tax value: Val strips non-numeric input, then the settings file is
        ' rewritten.
        If e.KeyChar = vbCr Then
            inp消費税.Visible = False
            設定消費税.Text = Val(inp消費税.Text)
            レジ設定保存()
        End If
    End Sub

    ''' <summary>
    ''' Reads four lines from ReziSettei.dat in the order レジ設定保存 writes them. A missing or short
    ''' file ends up in the catch and is reported.
    ''' </summary>
    Public Sub レジ設定読込()
        Dim [cstr] As String = M_設定.SetteiDir & "ReziSettei.dat"
        Dim objr_yy As System.IO.StreamReader

        Try
            Dim diCRdir As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(
                 M_設定.SetteiDir)
        Catch ex As Exception
        End Try

        Try
            objr_yy = New System.IO.StreamReader([cstr], System.Text.Encoding.GetEncoding("shift_jis"))
            Dim i As Integer = 1
            設定消費税.Text = objr_yy.ReadLine
            商品販売番号.Text = objr_yy.ReadLine
            設定合計金額.Text = objr_yy.ReadLine
            Dim wk As String = objr_yy.ReadLine
            objr_yy.Close()
            Dim ll As Integer = 0
            ' InStr gives the 1-based position of the full-width colon, which is also the 0-based
            ' start of the text after it. For example, "消費税：10" gives 4, and Substring(4) is "10".
            ' With no colon the result is 0 and the whole line is kept.
            ll = InStr(設定消費税.Text, "：")
            設定消費税.Text = 設定消費税.Text.Substring(ll)

            ll = InStr(商品販売番号.Text, "：")
            商品販売番号.Text = 商品販売番号.Text.Substring(ll)
            ll = InStr(設定合計金額.Text, "：")
            設定合計金額.Text = 設定合計金額.Text.Substring(ll)

            ' The fourth line uses a half-width colon, matching "内税外税:外税" as written by the save
            ' routine. Any value other than 外税 clears the checkbox.
            ll = InStr(wk, ":")
            wk = wk.Substring(ll)
            If wk = "外税" Then
                外税.Checked = True
            Else
                外税.Checked = False
            End If
        Catch ex As Exception
            Message_Show("レジ設定読込 ■　" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deleting the file first makes the append-mode writer produce a fresh file. The line order
    ''' and the colon on each line must match レジ設定読込.
    ''' </summary>
    Private Sub レジ設定保存()
        Dim [cstr] As String = M_設定.SetteiDir & "ReziSettei.dat"
        Dim objr_yy As System.IO.StreamWriter
        Dim wk As String

        Try
            Dim diCRdir As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(
        M_設定.SetteiDir)
        Catch ex As Exception
        End Try
        Try
            System.IO.File.Delete([cstr])
        Catch ex As Exception
        End Try
        wk = ""
        Try
            objr_yy = New System.IO.StreamWriter([cstr], True, System.Text.Encoding.GetEncoding("shift_jis"))
            wk = "消費税：" & 設定消費税.Text
            objr_yy.WriteLine(wk)
            wk = "商品販売番号：" & 商品販売番号.Text
            objr_yy.WriteLine(wk)
            wk = "合計金額設定方法：" & 設定合計金額.Text
            objr_yy.WriteLine(wk)
            If 外税.Checked Then
                wk = "内税外税:外税"
            Else
                wk = "内税外税:内税"
            End If
            objr_yy.WriteLine(wk)
            objr_yy.Close()
        Catch ex As Exception
            Message_Show("レジ設定保存 ■　" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads five item and value line pairs into Zougen_Koumoku(1..5) and Zougen_Suuchi(1..5). Each
    ''' line has the text before the full-width colon removed, as in レジ設定読込.
    ''' </summary>
    Public Sub レジ割引設定読込()
        Dim [cstr] As String = M_設定.SetteiDir & "ReziWaribikiSettei.dat"
        Dim objr_yy As System.IO.StreamReader

        Try
            Dim diCRdir As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(
                 M_設定.SetteiDir)
        Catch ex As Exception
        End Try

        Try
            objr_yy = New System.IO.StreamReader([cstr], System.Text.Encoding.GetEncoding("shift_jis"))
            Dim ll As Integer = 0

            For idx2 As Integer = 1 To 5
                Zougen_Koumoku(idx2).Text = objr_yy.ReadLine
                Zougen_Suuchi(idx2).Text = objr_yy.ReadLine
                ll = InStr(Zougen_Koumoku(idx2).Text, "：")
                Zougen_Koumoku(idx2).Text = Zougen_Koumoku(idx2).Text.Substring(ll)

                ll = InStr(Zougen_Suuchi(idx2).Text, "：")
                Zougen_Suuchi(idx2).Text = Zougen_Suuchi(idx2).Text.Substring(ll)

            Next
            objr_yy.Close()
        Catch ex As Exception
            Message_Show("レジ割引設定読込 ■　" & ex.Message)
        End Try
    End Sub

End Class
