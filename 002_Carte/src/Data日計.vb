' Shows the rows of the Nikkei database table in a grid and prints a snapshot of the form. On
' load, the printer and paper lists are filled from the installed printers and the saved choices,
' the year and month are set to today, and the grid is filled. The month button passes the year
' and month text to 日計計算 and then reloads the grid. Printing reads the chosen printer and paper
' name, previews in landscape, and draws an image of the whole form onto the page. Printer and
' paper choices are saved to My.Settings as soon as they change.
Imports System.Data.SqlClient
Imports System.Text
Imports System.Data.Common
Imports System.Drawing.Printing

Public Class Data日計

    Private Const CS_DROPSHADOW As Integer = &H20000        '自分の影

    ''' <summary>
    ''' With _pageNumber starting at 0, Doc_PrintPage asks for another page while the counter is
    ''' below 5. The counter runs 0, 1, …, 5, so six pages come out, labelled 0 to 5.
    ''' </summary>
    Private Const MAX_PAGE_COUNT As Integer = 5
    Private _pageNumber As Integer = 0


    Private Sub Data日計_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

    End Sub

    ''' <summary>
    ''' SetPrnProp2 runs first so the printer and paper combo boxes hold their saved values before
    ''' the grid is loaded.
    ''' </summary>
    Private Sub Data日計_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'プリンタ名コンボボックスの設定
        Dim strbuf As StringBuilder = New StringBuilder(256)
        Dim buflen As Integer = strbuf.Capacity
        Dim strHyphen As String = String.Empty

        '----------------------------------------------------------------
        '../../../My_Documents/MySettings.vbの所へ飛ぶ
        '----------------------------------------------------------------
        SetPrnProp2()
        ' The integer year and month are converted to text, so March shows as "3" with no leading
        ' zero.
        Nen.Text = Date.Now.Year
        Tuki.Text = Date.Now.Month

        Me.Enabled = True

        NikkeiToDGV()

    End Sub

    ''' <summary>
    ''' Each call builds a new DataSet, so the grid shows the table as it is now. The table is bound
    ''' under the name "TEST", not under the database table's name.
    ''' </summary>
    Public Sub NikkeiToDGV()

        Dim TBName As String = "TEST"
        Dim DS As New DataSet
        Dim MCo As New SqlConnection
        Dim MCM As New SqlCommand
        Dim DBAdp As SqlDataAdapter

        'SQL
        MCo.ConnectionString = SQL_FN_Dir & "Nikkei" & SQL_FN_Ext

        '再実行のループポインタ
LOOP_POINT:
        ' Everything from here to the Catch is repeated after an error when the user chooses
        ' Retry: the message is shown and control jumps back to this label; with Cancel the grid
        ' keeps what it showed before.
        Dim mySQL As String = "SELECT * FROM NIkkei "

        Try
            ' The adapter gets only the connection string, so it opens and closes its own
            ' connection during Fill. MCo just carries that string and is closed afterwards.
            DBAdp = New SqlDataAdapter(mySQL, MCo.ConnectionString)
            DBAdp.Fill(DS, TBName)
            ' Mono's grid fails to rebind while its columns size themselves.
            DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGV.DataSource = DS.Tables(TBName)
        Catch ex As Exception
            '--------------------------------------------
            'エラー表示
            '--------------------------------------------
            Message_Show(ex.Message)
            ChkErrMess(ex.Message)
            ' Lets pending window messages run before the modal Retry/Cancel box appears.
            My.Application.DoEvents()
            ' DS is declared above the label, so a retry fills the same DataSet again rather than
            ' a new one.
            If MsgBox(ex.Message, MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
                GoTo LOOP_POINT
            End If
        End Try

        MCo.Close()
        MCo.Dispose()

        ' Auto-sizing is turned back on once binding has finished or been abandoned, undoing the
        ' None set before binding.
        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DGV.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

    End Sub


    Private Sub 閉じる_Click(sender As System.Object, e As System.EventArgs) Handles 閉じる.Click
        '----------------------------------------------------------------
        '../../../My_Documents/MySettings.vbの所へ飛ぶ
        '----------------------------------------------------------------
        My.Settings.Save()

        ' The form is hidden, not closed, so the instance and its grid stay alive for the next
        ' time it is shown.
        Me.Hide()
    End Sub

    Private Sub DGV_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' The grid is reloaded after 日計計算 so that its results appear.
    ''' </summary>
    Private Sub Sel_Month_Click(sender As System.Object, e As System.EventArgs) Handles Sel_Month.Click
        日計計算(Nen.Text, Tuki.Text)
        NikkeiToDGV()
    End Sub

    ' The ± buttons step the year and month as 会計's do; 月の変更 then computes that month.
    Private Sub NenP_Click(sender As Object, e As EventArgs) Handles NenP.Click
        ' Val reads the leading number, so blank or non-numeric text counts as 0 and becomes "1".
        ' The year has no bounds.
        Nen.Text = Val(Nen.Text) + 1
    End Sub
    Private Sub NenM_Click(sender As Object, e As EventArgs) Handles NenM.Click
        Nen.Text = Val(Nen.Text) - 1
    End Sub
    Private Sub TukiP_Click(sender As Object, e As EventArgs) Handles TukiP.Click
        Tuki.Text = Val(Tuki.Text) + 1
        ' Wraps 12 + 1 = 13 to "1" without changing the year.
        If Val(Tuki.Text) > 12 Then Tuki.Text = "1"
    End Sub
    Private Sub TukiM_Click(sender As Object, e As EventArgs) Handles TukiM.Click
        Tuki.Text = Val(Tuki.Text) - 1
        ' Wraps 1 − 1 = 0 to "12" without changing the year.
        If Val(Tuki.Text) < 1 Then Tuki.Text = "12"
    End Sub


    Private Sub 印刷_Click(sender As System.Object, e As System.EventArgs) Handles 印刷.Click

        PrintDocument1.PrinterSettings = GetPrinterSettings()
        ' Paper is matched by its exact name. If no size matches, the printer's default paper
        ' stays in use.
        For Each paperSize As PaperSize In PrintDocument1.PrinterSettings.PaperSizes
            If paperSize.PaperName = ComboBox1.Text Then
                PrintDocument1.DefaultPageSettings.PaperSize = paperSize
                Exit For
            End If
        Next
        PrintDocument1.DefaultPageSettings.Landscape = True

        PRNPreV()   'プリンタープレビュー
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Each page holds one image of the whole form, scaled to fill the margin rectangle.
        ' HasMorePages is left false, so one page prints.
        e.Graphics.DrawImage(CaptureControl(Me), e.MarginBounds)
    End Sub

    Private Sub PRNPreV()

        With PrintPreviewDialog1
            '設定
            .Document = PrintDocument1
            .ShowIcon = True
            .Width = 500
            .Height = 500
            .UseAntiAlias = True
        End With

        ' Errors raised while the preview renders are shown in a message box and do not propagate.
        Try
            PrintPreviewDialog1.ShowDialog(Me)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the margin border and the current page number, then decides from MAX_PAGE_COUNT
    ''' whether another page follows.
    ''' </summary>
    Private Sub Doc_PrintPage(ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        e.Graphics.DrawRectangle(System.Drawing.Pens.Black, e.MarginBounds)
        e.Graphics.DrawString(
        String.Format("{0}ページ", _pageNumber), _
        New Font("ＭＳゴシック", 20, FontStyle.Bold, GraphicsUnit.Point), _
        Brushes.Black, e.MarginBounds.X, e.MarginBounds.Y)

        If _pageNumber < MAX_PAGE_COUNT Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

        _pageNumber += 1
    End Sub

    ''' <summary>
    ''' Setting SelectedItem in SetPrnProp2 also raises this event, so loading writes back the same
    ''' saved name.
    ''' </summary>
    Private Sub PrnName_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles prnName.SelectedIndexChanged
        '----------------------------------------------------------------
        '../../../My_Documents/MySettings.vbの所へ飛ぶ
        '----------------------------------------------------------------
        My.Settings.Nikkei_prn_Name = prnName.Text
        My.Settings.Save()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        '----------------------------------------------------------------
        '../../../My_Documents/MySettings.vbの所へ飛ぶ
        '----------------------------------------------------------------
        My.Settings.Nikkei_prn_Paper = ComboBox1.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Printers are listed before paper sizes because GetPrinterSettings reads prnName's selection.
    ''' The paper list therefore belongs to the saved printer, or to the default printer when none
    ''' is selected.
    ''' </summary>
    Private Sub SetPrnProp2()

        Dim strbuf As StringBuilder = New StringBuilder(256)
        Dim buflen As Integer = strbuf.Capacity
        Dim strHyphen As String = String.Empty

        '現在のコンピュータにインストールされているプリンター一覧を、
        'prnNameの設定（プリンター）

        With prnName
            'ComboBox.DropDownStyle変更(フォーマットエラー防止 ★重要）
            .DropDownStyle = ComboBoxStyle.DropDownList

            .Items.Clear()

            For Each strPrn As String In PrinterSettings.InstalledPrinters
                .Items.Add(strPrn)
            Next

            ' In DropDownList style, a saved name that is no longer installed matches no item, so
            ' nothing is selected.
            .SelectedItem = My.Settings.Nikkei_prn_Name
            .Text = My.Settings.Nikkei_prn_Name

        End With

        ' プリンタのプロパティをセットする
        Dim printerSetting As PrinterSettings = GetPrinterSettings()

        ' デフォルトの用紙サイズをコンボボックスに設定する
        With ComboBox1
            .Enabled = False    '    .Itemsの追加時、設定が一々変更になって処理がこける対応
            .Items.Clear()

            'ComboBox.DropDownStyle変更(フォーマットエラー防止 ★重要）
            .DropDownStyle = ComboBoxStyle.DropDownList

            ' Paper names come from the printer chosen above, so a different printer gives a
            ' different list.
            For Each paperSize As PaperSize In printerSetting.PaperSizes
                .Items.Add(paperSize.PaperName)
            Next

            .SelectedItem = My.Settings.Nikkei_prn_Paper
            .Text = My.Settings.Nikkei_prn_Paper
            .Enabled = True     '    .Itemsの追加時、設定が一々変更になって処理がこける対応
        End With
    End Sub

    ''' <summary>
    ''' A new PrinterSettings targets the system default printer. It is redirected only when prnName
    ''' has a selection (SelectedIndex is -1 otherwise).
    ''' </summary>
    Private Function GetPrinterSettings() As PrinterSettings
        Dim ps As New PrinterSettings()

        ' ComboBoxで選択されているプリンタ名を取得
        If prnName.SelectedIndex >= 0 Then ps.PrinterName = DirectCast(prnName.SelectedItem, String)

        Return ps
    End Function

    Private Sub SetPaperSizes()
        Dim ps As PrinterSettings = GetPrinterSettings()

        With ComboBox1
            .Items.Clear()
            .DropDownStyle = ComboBoxStyle.DropDownList

            For Each paperSize As PaperSize In ps.PaperSizes
                .Items.Add(paperSize.PaperName)
            Next
            ' Selecting index 0 needs at least one paper size. A printer that reports none makes
            ' this assignment throw.
            .SelectedIndex = 0
        End With
    End Sub

    Private Sub P_Dialog_Click(sender As System.Object, e As System.EventArgs) Handles P_Dialog.Click
        PrintDialog1.ShowDialog()
    End Sub

    Private Sub ComboBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.TextChanged

    End Sub

    Private Sub PrnName_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles prnName.SelectedIndexChanged

    End Sub

End Class
