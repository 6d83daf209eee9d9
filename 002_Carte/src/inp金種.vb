' This form records one day's cash-drawer counts in a per-month SQL Server database file and loads
' them back. Three rows of ten text boxes (Start, Fin, Aridaka) are each paired by index with a
' Kinsyu label, and totals are the sums of label value times box value. Changing 日付 enables
' editing only for today and reloads that day through 金種表示. 保存 writes through 金種記録, which first
' copies a template database via 金種作成 when the month's file is missing. 印刷 prints a screen capture
' of the form on the printer and paper kept in My.Settings.
Imports System.IO
Imports System.Text
Imports Microsoft.SqlServer
Imports System.Runtime.InteropServices

Public Class inp金種
    <DllImport("winspool.drv", EntryPoint:="GetDefaultPrinter", CharSet:=CharSet.Auto)>
    Private Shared Function GetDefaultPrinter(ByVal pszBuffer As System.Text.StringBuilder, ByRef size As Integer) As Boolean
    End Function

    ''' <summary>
    ''' These arrays are sized with upper bound 10, so they hold 11 slots; only indexes 1 to 10 are
    ''' filled in Load, and slot 0 stays Nothing, so every loop over them must start at 1.
    ''' </summary>
    Public Start() As TextBox
    Public Fin() As TextBox
    Public Aridaka() As TextBox
    Public Kinsyu() As Label
    Public 日計() As Label
    Public 収入() As Label
    Public 支出() As Label

#Region "スタート"
    Private InitPosX As Int32 = 35
    Private InitPosY As Int32 = 460
    Private LblHeight As Int32 = 17
    ''' <summary>
    ''' Reset to zero by PRNPreV before each preview.
    ''' </summary>
    Public m_currentPage As Int32 = 0
    ''' <summary>
    ''' The arrays must be filled before anything that indexes them runs, including 日付_ValueChanged
    ''' and 金種表示.
    ''' </summary>
    Private Sub Inp金種_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '順番に処理枠のnameの登録
        Kinsyu = New Label(10) {}
        Kinsyu(1) = Kinsyu1
        Kinsyu(2) = Kinsyu2
        Kinsyu(3) = Kinsyu3
        Kinsyu(4) = Kinsyu4
        Kinsyu(5) = Kinsyu5
        Kinsyu(6) = Kinsyu6
        Kinsyu(7) = Kinsyu7
        Kinsyu(8) = Kinsyu8
        Kinsyu(9) = Kinsyu9
        Kinsyu(10) = Kinsyu10

        Start = New TextBox(10) {}
        Start(1) = Start1
        Start(2) = Start2
        Start(3) = Start3
        Start(4) = Start4
        Start(5) = Start5
        Start(6) = Start6
        Start(7) = Start7
        Start(8) = Start8
        Start(9) = Start9
        Start(10) = Start10

        ' The bound Start.Length - 1 evaluates to 10, which skips the empty slot 0.
        For index As Int32 = 1 To Start.Length - 1
            AddHandler Start(index).Click, AddressOf Start_Click
            AddHandler Start(index).KeyPress, AddressOf Start_KeyPress
        Next

        Fin = New TextBox(10) {}
        Fin(1) = Final1
        Fin(2) = Final2
        Fin(3) = Final3
        Fin(4) = Final4
        Fin(5) = Final5
        Fin(6) = Final6
        Fin(7) = Final7
        Fin(8) = Final8
        Fin(9) = Final9
        Fin(10) = Final10

        Aridaka = New TextBox(10) {}
        Aridaka(1) = Genkin1
        Aridaka(2) = Genkin2
        Aridaka(3) = Genkin3
        Aridaka(4) = Genkin4
        Aridaka(5) = Genkin5
        Aridaka(6) = Genkin6
        Aridaka(7) = Genkin7
        Aridaka(8) = Genkin8
        Aridaka(9) = Genkin9
        Aridaka(10) = Genkin10

        Module1.金種呼出()
        'last data
        Me.Top = Dataメモ.Top
        ' The form takes the top of the Dataメモ form and the combined height of Dataメモ and DataQA.
        Me.Left = 0

        Me.Height = Dataメモ.Height + DataQA.Height

        ' プリンタドキュメントの設定値を参照してリストボックスにアイテムを追加
        prnName.Items.Clear()
        For Each s As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            prnName.Items.Add(s)
        Next

        ComboBox1.Items.Clear()
        ComboBox1.DisplayMember = "PaperName"
        ' Paper sizes are read here, before PrinterName is assigned below, so they come from the
        ' printer PrintDocument1 points at when the form loads.
        For Each s As System.Drawing.Printing.PaperSize In PrintDocument1.PrinterSettings.PaperSizes
            ComboBox1.Items.Add(s)
        Next

        ' SelectedIndex becomes 0 or more only when the saved name matches an installed printer in
        ' the list; otherwise PrintDocument1 keeps its current printer.
        prnName.Text = My.Settings.Denomination_prn_Name
        If prnName.SelectedIndex >= 0 Then PrintDocument1.PrinterSettings.PrinterName = My.Settings.Denomination_prn_Name
        ' Matching is done on PaperName, set as DisplayMember above.
        ComboBox1.Text = My.Settings.Denomination_prn_Paper


        For Each col As DataGridViewColumn In DGV_syuusi.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

    End Sub
#End Region
    ''' <summary>
    ''' Finds which of the ten Start boxes raised the click; Select_index stays 0 for any other
    ''' sender, so Module1.金種保存 runs only for a click on one of them.
    ''' </summary>
    Private Sub Start_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim Select_index As Int32 = 0
        For index As Int32 = 1 To Start.Length - 1
            If Start(index).Equals(sender) Then
                Select_index = index
                Exit For
            End If
        Next

        If Select_index > 0 Then
            Module1.金種保存()
        End If

    End Sub

    ''' <summary>
    ''' Writes the form's values into the row for the selected day. Steps: ensure folders exist,
    ''' create the month's database from the template when missing, open it (on failure: notify, run
    ''' ChkSql and stop), insert an empty row for the day if none exists, then UPDATE every column
    ''' with parameters.
    ''' </summary>
    Private Sub 金種記録()
        Dim iNEn, iTuki, iday As Int32
        Dim DenomiFN As String = ""
        iNEn = CInt(Me.日付.Value.Year.ToString)
        iTuki = CInt(Me.日付.Value.Month.ToString)
        iday = CInt(Me.日付.Value.Day.ToString)

        ' The file is per year and month, and the month has no leading zero: month 4 gives "4",
        ' not "04". Inside the file, rows are told apart by day of month alone.
        DenomiFN = iNEn.ToString & "\" & iTuki.ToString
        Dim cnDenomi As New System.Data.SqlClient.SqlConnection()
        Dim myCommand As New System.Data.SqlClient.SqlCommand()
        Try
            ' MkDir throws when the folder already exists, so its error is ignored here.
            MkDir(M_設定.DenomiDir)
        Catch ex As Exception

        End Try

        cnDenomi.Close()
        ' The existence check below uses M_設定.DenomiDir, while the connection uses M_設定.SQL_FN_Dir
        ' plus "Denomi\"; both must resolve to the same file for the created copy to be the one
        ' opened.
        cnDenomi.ConnectionString = M_設定.SQL_FN_Dir & "Denomi\" & DenomiFN & M_設定.SQL_FN_Ext
        myCommand.Connection = cnDenomi
        myCommand.CommandText = "Select COUNT(*) FROM Denomi where 日付= " & iday.ToString & ""
        Try
            MkDir(M_設定.DenomiDir & iNEn & "\")
        Catch ex As Exception

        End Try
        If File.Exists(M_設定.DenomiDir & DenomiFN & ".mdf") = True Then
            'データーベースのデータファイルとログファイルがすでに存在しているときの処理
        Else
            'データーベースのデータファイルとログファイルが存在しないときの処理


            金種作成(iNEn, iTuki)

        End If

        'SqlConnection オブジェクトの作成
        Try
            cnDenomi.Open()
        Catch ex As Exception
            Debug.Print(ex.Message)
            Module1.SendMEssageToAttention("金種記録■" & ex.Message & vbCrLf & "ファイル名:" & M_設定.DenomiDir & DenomiFN & ".mdf" & vbCrLf & vbCrLf & "保存は中止されました。")
            Call Module1.ChkSql()
            My.Application.DoEvents()
            Exit Sub
        End Try
        Try
            myCommand.Connection = cnDenomi
            Dim sSql As String = ""
            Dim iCount As Int32 = 0
            myCommand.CommandText = "Select COUNT(*) FROM Denomi where 日付= " & iday.ToString & ""
            iCount = CInt(myCommand.ExecuteScalar)

            ' A row holding only 日付 is inserted first so that the UPDATE below has a row to
            ' change.
            If iCount = 0 Then
                myCommand.CommandText = "INSERT INTO Denomi " &
                                        "(日付) " &
                                                "VALUES('" & iday.ToString & "')"

                Try
                    myCommand.ExecuteScalar()
                Catch ex As Exception

                End Try
            End If

            sSql = "日付='" & iday.ToString & "', "
            sSql = sSql & "先月=@Sengetu, "
            ' Only this value is normalized: Val reads the leading number, Int drops the fraction,
            ' and Str adds a leading space, so "1234.7" is stored as " 1234". The other fields are
            ' stored as the raw text.
            myCommand.Parameters.AddWithValue("@Sengetu", Str(Int(Val(Me.Tukihazime.Text))))
            sSql = sSql & "翌月=@Yokugetu, "
            myCommand.Parameters.AddWithValue("@Yokugetu", Me.Tukizime.Text.ToString)
            sSql = sSql & "売上=@Uriage, "
            myCommand.Parameters.AddWithValue("@Uriage", Me.Uriage.Text.ToString)
            sSql = sSql & "収入=@Syuunyuu, "
            myCommand.Parameters.AddWithValue("@Syuunyuu", Me.Syuunyuu.Text.ToString)
            sSql = sSql & "支出=@Sisyutu, "
            myCommand.Parameters.AddWithValue("@Sisyutu", Me.Sisyutu.Text.ToString)


            ' Adds 30 assignments, start1 to start10, final1 to final10 and genkin1 to genkin10,
            ' each taking its value from the matching array index.
            For cnt As Int32 = 1 To 10
                sSql = sSql & "start" & cnt.ToString & "=@start" & cnt.ToString & ", "
                myCommand.Parameters.AddWithValue("@start" & cnt.ToString, Me.Start(cnt).Text.ToString)
                sSql = sSql & "final" & cnt.ToString & "=@final" & cnt.ToString & ", "
                myCommand.Parameters.AddWithValue("@final" & cnt.ToString, Me.Fin(cnt).Text.ToString)
                sSql = sSql & "genkin" & cnt.ToString & "=@genkin" & cnt.ToString & ", "
                myCommand.Parameters.AddWithValue("@genkin" & cnt.ToString, Me.Aridaka(cnt).Text.ToString)
            Next
            sSql = sSql & "初期合計金額=@Syoki, "
            myCommand.Parameters.AddWithValue("@Syoki", Me.初期合計金額.Text.ToString)
            sSql = sSql & "締め合計金額=@Sime, "
            myCommand.Parameters.AddWithValue("@Sime", Me.締め合計金額.Text.ToString)
            sSql = sSql & "現金有高=@Aridaka, "
            myCommand.Parameters.AddWithValue("@Aridaka", Me.現金有高.Text.ToString)
            sSql = sSql & "ReziSagaku = @ReziSagaku, "
            myCommand.Parameters.AddWithValue("@ReziSagaku", Me.ReziSagaku.Text.ToString)
            ' The last assignment has no trailing comma, which keeps the SET list valid.
            sSql = sSql & "GenkinSagaku = @GenkinSagaku"
            myCommand.Parameters.AddWithValue("@GenkinSagaku", Me.GenkinSagaku.Text.ToString)
            myCommand.CommandText = "UPDATE Denomi SET " & sSql & " where 日付= " & "'" & iday.ToString & "'"
            Try
                myCommand.ExecuteScalar()
            Catch ex As Exception
                Message_Show("金種記録■" & ex.Message)

            End Try


        Finally
            ' Runs whether the UPDATE succeeded or not, so the connection is always released.
            cnDenomi.Close()
            cnDenomi.Dispose()
        End Try
    End Sub

#Region "金種作成"
    ''' <summary>
    ''' Creates an empty database for the given year and month. It overwrites copies of the template
    ''' data and log files from AppDir\org as DenomiDir\Nen\Tuki.mdf and Tuki_log.ldf. If the
    ''' data-file copy fails, the method shows the error and returns without copying the log file.
    ''' </summary>
    Sub 金種作成(Nen As Int32, Tuki As Int32)
        Try
            MkDir(M_設定.DenomiDir)
        Catch ex As Exception

        End Try

        Dim strDir As String = M_設定.DenomiDir & Nen.ToString & "\"
        Try
            MkDir(strDir)
        Catch ex As Exception

        End Try

        Dim strFileName As String = Tuki.ToString
        Try
            '上書きコピー
            My.Computer.FileSystem.CopyFile(M_設定.AppDir & "\org\DailyReport_org.mdf", strDir & strFileName & ".mdf", True)
        Catch ex As Exception
            Message_Show(ex.Message)

            Exit Sub
        End Try
        Try
            '上書きコピー
            My.Computer.FileSystem.CopyFile(M_設定.AppDir & "\org\DailyReport_org_log.ldf", strDir & strFileName & "_log.ldf", True)
        Catch ex As Exception
            Message_Show(ex.Message)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Loads the selected day's row into the form. Each column is read with its own ExecuteScalar.
    ''' Any exception for a column, including one from converting the returned value, leaves that
    ''' box empty, so later columns are still read.
    ''' </summary>
    Public Sub 金種表示()
        Dim cnDenomi As New System.Data.SqlClient.SqlConnection()
        Dim myCommand As New System.Data.SqlClient.SqlCommand()
        Dim iNEn As String = Me.日付.Value.Year.ToString
        Dim iTuki As String = Me.日付.Value.Month.ToString
        Dim iday As String = Me.日付.Value.Day.ToString

        Dim DenomiFN As String = iNEn & "\" & iTuki
        Dim strValue As String
        Try
            MkDir(M_設定.DenomiDir)
        Catch ex As Exception

        End Try
        Try
            MkDir(M_設定.DenomiDir & iNEn & "\")
        Catch ex As Exception

        End Try

        ' Creates the month's database here too, so showing a month that has no file yet still
        ' opens an empty database.
        If File.Exists(M_設定.DenomiDir & DenomiFN & ".mdf") = True Then
            'データーベースのデータファイルとログファイルがすでに存在しているときの処理
        Else
            'データーベースのデータファイルとログファイルが存在しないときの処理


            金種作成(CInt(iNEn), CInt(iTuki))

        End If

        'SqlConnection オブジェクトの作成


        cnDenomi.ConnectionString = M_設定.SQL_FN_Dir & "Denomi\" & DenomiFN & M_設定.SQL_FN_Ext

        ' If Open fails, a message is shown and ChkSql is called, then the method returns without
        ' loading the day.
        Do While True
            Try
                cnDenomi.Open()

            Catch ex As Exception
                Module1.Message_Show("金種表示■" & ex.Message)
                Call Module1.ChkSql()
                My.Application.DoEvents()
                Exit Sub
            End Try
            Exit Do
        Loop


        Try
            myCommand.Connection = cnDenomi
            '先月
            myCommand.CommandText = "SELECT 先月 FROM Denomi where 日付=" & iday

            If IsDBNull(myCommand.ExecuteScalar) Then
                Me.Tukihazime.Text = ""
            End If
            Try
                ' Str gives numbers a leading space, so loaded values display as, for example, "
                ' 5000".
                Me.Tukihazime.Text = Str(myCommand.ExecuteScalar)
            Catch ex As Exception
                Me.Tukihazime.Text = ""

            End Try
            '翌月
            myCommand.CommandText = "SELECT 翌月 FROM Denomi where 日付=" & iday
            Try
                Me.Tukizime.Text = Str(myCommand.ExecuteScalar)
            Catch ex As Exception
                Me.Tukizime.Text = ""
            End Try
            myCommand.CommandText = "SELECT 売上 FROM Denomi where 日付=" & iday
            Try
                Me.Uriage.Text = Str(myCommand.ExecuteScalar)
            Catch ex As Exception
                Me.Uriage.Text = ""
            End Try
            myCommand.CommandText = "SELECT 収入 FROM Denomi where 日付=" & iday
            Try
                Me.Syuunyuu.Text = Str(myCommand.ExecuteScalar)
            Catch ex As Exception
                Me.Syuunyuu.Text = ""
            End Try
            myCommand.CommandText = "SELECT 支出 FROM Denomi where 日付=" & iday
            Try
                Me.Sisyutu.Text = Str(myCommand.ExecuteScalar)
            Catch ex As Exception
                Me.Sisyutu.Text = ""
            End Try
            ' 総計 is read into Goukei but is not among the columns 金種記録 writes; Button1_Click uses
            ' it.
            myCommand.CommandText = "SELECT 総計 FROM Denomi where 日付=" & iday
            Try
                Me.Goukei.Text = Str(myCommand.ExecuteScalar)
            Catch ex As Exception
                Me.Goukei.Text = ""
            End Try
            For Cnt As Int32 = 1 To 10

                ' Column names are built from the loop index, start1 to start10 and so on,
                ' mirroring the names written by 金種記録.
                myCommand.CommandText = "SELECT start" & Cnt.ToString & " FROM Denomi where 日付=" & iday
                Try
                    Me.Start(Cnt).Text = Str(myCommand.ExecuteScalar)
                Catch ex As Exception
                    Me.Start(Cnt).Text = ""
                End Try

                myCommand.CommandText = "SELECT final" & Cnt.ToString & " FROM Denomi where 日付=" & iday
                Try
                    Me.Fin(Cnt).Text = Str(myCommand.ExecuteScalar)
                Catch ex As Exception
                    Me.Fin(Cnt).Text = ""
                End Try

                myCommand.CommandText = "SELECT genkin" & Cnt.ToString & " FROM Denomi where 日付=" & iday
                Try
                    Me.Aridaka(Cnt).Text = Str(myCommand.ExecuteScalar)
                Catch ex As Exception
                    Me.Aridaka(Cnt).Text = ""
                End Try

            Next
            myCommand.CommandText = "SELECT 初期合計金額 FROM Denomi where 日付=" & iday
            strValue = ""

            Try
                strValue = Str(myCommand.ExecuteScalar)
                Me.初期合計金額.Text = strValue
            Catch ex As Exception
                Me.初期合計金額.Text = ""
            End Try


            myCommand.CommandText = "SELECT 締め合計金額 FROM Denomi where 日付=" & iday
            Try
                Me.締め合計金額.Text = Str(myCommand.ExecuteScalar)
            Catch ex As Exception
                Me.締め合計金額.Text = ""
            End Try
            myCommand.CommandText = "SELECT 現金有高 FROM Denomi where 日付=" & iday

            Try
                Me.現金有高.Text = Str(myCommand.ExecuteScalar)
            Catch ex As Exception
                Me.現金有高.Text = ""
            End Try
            myCommand.CommandText = "SELECT ReziSagaku FROM Denomi where 日付=" & iday

            Try
                Me.ReziSagaku.Text = Str(myCommand.ExecuteScalar)
            Catch ex As Exception
                Me.ReziSagaku.Text = ""
            End Try
            myCommand.CommandText = "SELECT GenkinSagaku FROM Denomi where 日付=" & iday

            Try
                Me.GenkinSagaku.Text = Str(myCommand.ExecuteScalar)
            Catch ex As Exception
                Me.GenkinSagaku.Text = ""
            End Try

        Finally
            cnDenomi.Close()
            ' Runs even if a read throws outside its inner Try.
            cnDenomi.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Enter in any Start box recalculates the opening total. The form is disabled during the
    ''' calculation so that no other input is handled until it finishes.
    ''' </summary>
    Private Sub Start_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = vbCr Then

            Me.Enabled = False
            Call 初期合計金額計算()

            Me.Enabled = True
        End If
    End Sub
#Region "テキスト"
    Private Sub Start1_TextChanged(sender As Object, e As EventArgs) Handles Start1.TextChanged
    End Sub
#End Region

#Region "保存"
    ''' <summary>
    ''' Settings are saved first. The record is written only when 日付 is today, matching the
    ''' condition under which 日付_ValueChanged enables the inputs. After that, the form is hidden,
    ''' the カルテ backup handler is run, and the form is disposed, so it cannot be shown again after
    ''' saving.
    ''' </summary>
    Private Sub 保存_Click(sender As Object, e As EventArgs) Handles 保存.Click
        Me.Enabled = False
        My.Application.DoEvents()
        My.Settings.Save()
        If Me.日付.Value.Date = Date.Now.Date Then
            Call 金種記録()

        End If
        Me.Hide()

        Me.Enabled = True
        DataMess.Hide()
        カルテ.データのバックアップToolStripMenuItem_Click(Nothing, Nothing)
        MyBase.Dispose()
    End Sub
#End Region
    ''' <summary>
    ''' Clears only the closing counts, the cash counts and their two totals; the opening counts in
    ''' Start and 初期合計金額 are kept.
    ''' </summary>
    Private Sub データクリア_Click(sender As Object, e As EventArgs) Handles データクリア.Click
        For cnt As Int32 = 1 To 10


            Fin(cnt).Text = ""
            Aridaka(cnt).Text = ""
        Next

        締め合計金額.Text = ""
        現金有高.Text = ""
    End Sub

    ''' <summary>
    ''' The menu is hidden and Hiduke is stamped with the current time before the capture, so the
    ''' printed image shows no menu but does show when it was printed. DoEvents lets the form
    ''' repaint before CaptureScreen grabs it.
    ''' </summary>
    Private Sub 印刷_Click(sender As Object, e As EventArgs) Handles 印刷.Click
        MenuStrip1.Visible = False
        Me.Hiduke.Text = Date.Now
        My.Application.DoEvents()
        ' Capture and print run once. An error is shown and the loop ends.
        Do While True
            My.Application.DoEvents()
            Me.Focus()
            Try
                CaptureScreen(Me)
                ' The paper comes from the size currently chosen in ComboBox1.
                PrintDocument1.DefaultPageSettings.PaperSize = CType(ComboBox1.SelectedItem, System.Drawing.Printing.PaperSize)
                PrintDocument1.Print()
            Catch ex As Exception

                Message_Show(ex.Message)
                Exit Do
            End Try

            Exit Do
        Loop

        ' Restored after printing, whether printing succeeded or failed.
        MenuStrip1.Visible = True

    End Sub

    ''' <summary>
    ''' Draws the image captured by CaptureScreen at the page origin. HasMorePages is never set, so
    ''' each print job is one page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawImage(memoryImage, 0, 0)
    End Sub

#Region "切り替え"

    ''' <summary>
    ''' Shows a 500 by 500 anti-aliased preview of PrintDocument1, starting from page 0; any error
    ''' appears in a message box.
    ''' </summary>
    Private Sub PRNPreV()
        'ページ番号
        m_currentPage = 0
        With PrintPreviewDialog1
            .Document = PrintDocument1
            .ShowIcon = True
            .Width = 500
            .Height = 500
            .UseAntiAlias = True
        End With

        Try
            PrintPreviewDialog1.ShowDialog(Me)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub 締め合計金額_Click(sender As Object, e As EventArgs) Handles 締め合計金額.Click
    End Sub

    ''' <summary>
    ''' Sums Val(Kinsyu) times Val(Start) over indexes 1 to 10. Example: label "1000" with Start "3"
    ''' and label "500" with Start "2" gives 3000 + 1000 = 4000. Trim removes Str's leading space,
    ''' so the total shows as "4000". Blank boxes count as 0. A sum beyond the Int32 range makes
    ''' CInt throw.
    ''' </summary>
    Sub 初期合計金額計算()
        Dim total As Int32 = 0
        For Cnt As Int32 = 1 To 10
            total = CInt(total + Val(Me.Kinsyu(Cnt).Text) * Val(Start(Cnt).Text))
        Next
        Me.初期合計金額.Text = Trim(Str(total))

    End Sub

    ''' <summary>
    ''' Recalculates the opening total as well, then sums Val(Kinsyu) times Val(Fin) the same way
    ''' into 締め合計金額.
    ''' </summary>
    Public Sub 締め合計金額計算()
        Call 初期合計金額計算()
        Dim total As Int32 = 0
        For Cnt As Int32 = 1 To 10
            total = CInt(total + Val(Me.Kinsyu(Cnt).Text) * Val(Fin(Cnt).Text))
        Next
        Me.締め合計金額.Text = Trim(Str(total))
    End Sub
    ''' <summary>
    ''' 締め合計金額計算 already refreshes the opening total, so both totals end up current.
    ''' </summary>
    Public Sub レジ金額検査()
        Call 初期合計金額計算()
        Call 締め合計金額計算()
    End Sub

    ''' <summary>
    ''' The displayed result is con, the running sum of Val(Kinsyu) times Val(Aridaka), built the
    ''' same way as the other totals.
    ''' </summary>
    Public Sub 現金有高計算()
        Dim con As Int32 = 0
        Dim sum As Int32 = 0
        Dim mul As Int32 = 0

        For Cnt As Int32 = 1 To 10
            mul = CInt(Int(Val(Me.Kinsyu(Cnt).Text)) * Int(Val(Aridaka(Cnt).Text)))
            con = CInt(con + Val(Kinsyu(Cnt).Text) * Val(Aridaka(Cnt).Text))
            sum = sum + mul
        Next
        Me.現金有高.Text = Trim(Str(con))

    End Sub
#End Region

    ''' <summary>
    ''' The register difference is the closing total minus the opening total, minus the value
    ''' currently in Goukei. Example: closing 54000, opening 50000 and Goukei 3500 give 4000 - 3500
    ''' = 500.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        日計計算(Date.Now.Year.ToString, Date.Now.Month.ToString)
        締め合計金額計算()
        Dim sagaku As Int32
        sagaku = CInt(Val(Me.締め合計金額.Text) - Val(Me.初期合計金額.Text))
        Me.ReziSagaku.Text = CStr(sagaku - Val(Me.Goukei.Text))
    End Sub

    ''' <summary>
    ''' Also fires when Load assigns the saved name, so the name is written straight back and saved.
    ''' </summary>
    Private Sub PrnName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles prnName.SelectedIndexChanged
        My.Settings.Denomination_prn_Name = Me.prnName.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Stores the PaperName text shown through DisplayMember, which is the form in which Load
    ''' matches it on the next start.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        My.Settings.Denomination_prn_Paper = ComboBox1.Text
        My.Settings.Save()

    End Sub

    Private Sub DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV_syuusi.CellContentClick

    End Sub

    ''' <summary>
    ''' The cash difference is the recalculated 現金有高 minus Tukizime. Example: 現金有高 52000 and
    ''' Tukizime 51800 give "200".
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        日計計算(CStr(Date.Now.Year), CStr(Date.Now.Month))
        Call 現金有高計算()
        Me.GenkinSagaku.Text = CStr(Val(現金有高.Text) - Val(Me.Tukizime.Text))
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click

    End Sub

    Private Sub Hiduke_Click(sender As Object, e As EventArgs) Handles Hiduke.Click

    End Sub

    Private Sub Hiduke_TextChanged(sender As Object, e As EventArgs) Handles Hiduke.TextChanged

    End Sub

    Private Sub P_Dialog_Click(sender As Object, e As EventArgs) Handles P_Dialog.Click
        PrintDialog1.ShowDialog()
    End Sub

    Private Sub PrnName_TextChanged(sender As Object, e As EventArgs) Handles prnName.TextChanged

    End Sub

    Private Sub ComboBox1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Inputs and the clear button are enabled only when the chosen date is today, the same
    ''' condition 保存 checks before writing. The day is then reloaded from its database either way.
    ''' </summary>
    Private Sub 日付_ValueChanged(sender As Object, e As EventArgs) Handles 日付.ValueChanged
        If Me.日付.Value.Date = Date.Now.Date Then
            データクリア.Enabled = True
            For Cnt As Int32 = 1 To 10
                Me.Start(Cnt).Enabled = True
                Me.Fin(Cnt).Enabled = True
                Me.Aridaka(Cnt).Enabled = True
            Next
        Else
            データクリア.Enabled = False
            For Cnt As Int32 = 1 To 10
                Me.Start(Cnt).Enabled = False
                Me.Fin(Cnt).Enabled = False
                Me.Aridaka(Cnt).Enabled = False
            Next

        End If
        金種表示()
    End Sub

    Private Sub Tukihazime_Click(sender As Object, e As EventArgs) Handles Tukihazime.Click
    End Sub

    Private Sub Tukihazime_GotFocus(sender As Object, e As EventArgs) Handles Tukihazime.GotFocus
    End Sub

    Private Sub Tukihazime_TextChanged(sender As Object, e As EventArgs) Handles Tukihazime.TextChanged
    End Sub

    Private Sub Tukizime_Click(sender As Object, e As EventArgs) Handles Tukizime.Click
    End Sub

    Private Sub Tukizime_TextChanged(sender As Object, e As EventArgs) Handles Tukizime.TextChanged
    End Sub

    Private Sub Goukei_TextChanged(sender As Object, e As EventArgs) Handles Goukei.TextChanged
    End Sub

    Private Sub ReziSagaku_Click(sender As Object, e As EventArgs) Handles ReziSagaku.Click
    End Sub

    Private Sub GenkinSagaku_Click(sender As Object, e As EventArgs) Handles GenkinSagaku.Click
    End Sub

    Private Sub 初期合計金額_Click(sender As Object, e As EventArgs) Handles 初期合計金額.Click
    End Sub

End Class
