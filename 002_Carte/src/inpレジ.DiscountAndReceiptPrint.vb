' Handles the register form's save button, the five-row percentage adjustment panel, receipt
' printing, and stepping between stored register records. Saving runs several save routines, then
' either stores the screen through レジ保存 at the current TblNum or, when Theme.Text is not " レジ ",
' writes the values back into a row of 会計.DGV and the journal. The adjustment rows are checked on
' Enter, written to a Shift-JIS file by レジ割引設定保存, and applied by Zougen_Click. Zougen_Click stores
' the clicked row in IndexNum, which InpRESERVAID_KeyPress also reads as its target index.
' Printing needs SetPrnProp2 to configure PrintDocument1 before the preview starts.
Imports System.Data.SqlClient
Imports System.Text
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports System.Math


Partial Public Class inpレジ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes ten lines in rows 1 to 5 order: for each row, "項目番号：" with the item number, then
    ''' "増減率：" with the rate. The file is reopened in append mode once per row. An error on a row
    ''' shows a message and the loop moves on to the next row.
    ''' </summary>
    Private Sub レジ割引設定保存()
        Dim fs As System.IO.StreamWriter
        Dim FileName1 As String
        FileName1 = SetteiDir & "ReziWaribikiSettei" & ".dat"
        Dim FileName As String
        Try
            ' Creation errors are ignored here; if the folder is still missing, each StreamWriter
            ' below fails and shows its own message.
            Dim di As System.IO.DirectoryInfo =
            System.IO.Directory.CreateDirectory(SetteiDir)
        Catch ex As Exception
            '何もしない
        End Try
        Try
            ' Deleting first stops the append-mode writers below from adding this save after the
            ' lines of the previous one.
            System.IO.File.Delete(FileName1)
        Catch ex As Exception
            '何もしない
        End Try
        FileName = ""

        For i As Integer = 1 To 5
            Try
                fs = New System.IO.StreamWriter(FileName1, True, System.Text.Encoding.GetEncoding("shift_jis"))
                FileName = "項目番号：" & Zougen_Koumoku(i).Text
                fs.WriteLine(FileName)
                FileName = "増減率：" & Zougen_Suuchi(i).Text
                fs.WriteLine(FileName)

                fs.Close()
            Catch ex As Exception
                Message_Show("レジ割引設定保存 ■　" & ex.Message)
            End Try
        Next

    End Sub

    Private Sub 計算6_Click(sender As Object, e As EventArgs) Handles 計算6.Click

    End Sub

    Private Sub Inp消費税_TextChanged(sender As Object, e As EventArgs) Handles inp消費税.TextChanged

    End Sub

    Private Sub 計算8_Click(sender As Object, e As EventArgs) Handles 計算8.Click

    End Sub


    Private Sub 合計_Click(sender As Object, e As EventArgs) Handles 合計.Click

    End Sub

    ''' <summary>
    ''' The form is hidden only after every save step has run, so the save routines read the
    ''' controls while they still hold the edited values.
    ''' </summary>
    Private Sub 保存_Click(sender As Object, e As EventArgs) Handles 保存.Click
        Cursor.Current = Cursors.WaitCursor
        Dataカット.Show()
        削除.Visible = True
        印字.Visible = True
        PrtOut.Visible = True
        Panel_RaitenKaisu.Visible = False

        '項目テーブルの保存
        Call 会計項目保存()
        '種別テーブルの保存
        Call 会計種別保存()
        '外部設定項目保存
        Call レジ設定保存()
        '増減率
        Call レジ割引設定保存()
        Call RESERVAID保存()
        'レジ画面保存
        If Theme.Text = " レジ " Then
            Call レジ保存(TblNum.Text)
        Else
            Rec_Kaikei()
            ジャーナル記録(False)
        End If

        Kok_Num.Visible = False
        Kok_Namae.Visible = False
        ToolStripCopy.Visible = True
        ToolStripGo_Zero.Visible = True
        RaitenMiraiten.Visible = False
        Panel.Visible = True
        Copy.Visible = True

        Attention.Hide()

        DataMess.Hide()
        Cursor.Current = Cursors.Default
        会計.Enabled = True
        ' In the non-register mode the grid is refreshed and messages pumped so 会計 shows the
        ' updated row before this form hides.
        If Theme.Text = " レジ " Then
        Else
            会計.DGV.Update()
            My.Application.DoEvents()
        End If
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Finds the grid row whose column 0, taken as an integer, equals Rec_Num. The search starts at
    ''' row 1, and if nothing matches RowNo stays 0, so the values go into row 0.
    ''' </summary>
    Private Sub Rec_Kaikei()

        Dim RowNo As Integer = 0
        Dim RecNo As Integer
        RecNo = Val(Rec_Num.Text)

        For pos As Integer = 1 To 会計.DGV.RowCount() - 1
            Debug.Print(Int(会計.DGV.Item(0, pos).Value))
            If RecNo = Int(会計.DGV.Item(0, pos).Value) Then
                RowNo = pos
                Exit For
            End If
        Next

        会計.DGV.Item(1, RowNo).Value = Hiduke.Value
        会計.DGV.Item(2, RowNo).Value = Kok_Num.Text
        会計.DGV.Item(3, RowNo).Value = Trim(Kok_Namae.Text)

        ' Amount i goes to column i + 3, so item 1 lands in column 4; the fixed columns 34 to 37
        ' follow the amounts directly only when KaikeiKoumokuMax is 30.
        For i As Integer = 1 To KaikeiKoumokuMax
            会計.DGV.Item(i + 3, RowNo).Value = 金額(i).Text
        Next
        会計.DGV.Item(34, RowNo).Value = Text_Raiten.Text
        会計.DGV.Item(35, RowNo).Value = Trim(inp主担当者.Text)
        会計.DGV.Item(36, RowNo).Value = 合計.Text
        会計.DGV.Item(37, RowNo).Value = RaitenMiraiten.Text
    End Sub

    Private Sub 計算9_Click(sender As Object, e As EventArgs) Handles 計算9.Click

    End Sub

    Private Sub Label40_Click(sender As Object, e As EventArgs) Handles Label40.Click
        合計設定.Visible = False
    End Sub

    Private Sub 商品販売番号_Click(sender As Object, e As EventArgs) Handles 商品販売番号.Click
        inp商品販売番号.Visible = True
        商品販売番号.Visible = False
    End Sub

    ''' <summary>
    ''' Enter commits the typed number; any other key just types.
    ''' </summary>
    Private Sub Inp商品販売番号_KeyPress(sender As Object, e As KeyPressEventArgs) Handles inp商品販売番号.KeyPress
        If e.KeyChar = Chr(13) Then
            Dim Itemp As Double = 0
            Itemp = Val(inp商品販売番号.Text)
            ' Accepts 1 through 30 inclusive. Fractions such as 2.5 also pass because Val returns
            ' Double.
            If Itemp >= 1 And Itemp <= 30 Then
                商品販売番号.Text = inp商品販売番号.Text
                inp商品販売番号.Visible = False
                商品販売番号.Visible = True
            Else
                MsgBox("数値は1から30までのいずれかにしてください。")
            End If
        End If
    End Sub

    Private Sub Theme_Click(sender As Object, e As EventArgs) Handles Theme.Click

    End Sub

    Private Sub Text_Raiten_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Kok_Num_Click(sender As Object, e As EventArgs) Handles Kok_Num.Click

    End Sub

    Private Sub Rec_Num_Click(sender As Object, e As EventArgs) Handles Rec_Num.Click

    End Sub

    Private Sub Label_Time_Click(sender As Object, e As EventArgs) Handles Label_Time.Click

    End Sub

    Private Sub Kok_Namae_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles 増減率設定.Paint

    End Sub

    Private Sub 増減1_Click(sender As Object, e As EventArgs) Handles 増減1.Click

    End Sub
    ''' <summary>
    ''' Finds the clicked Zougen control by reference and stores its index in IndexNum, then reads
    ''' the index back. If no control matches, the previous IndexNum value is used. IndexNum is also
    ''' the target index for InpRESERVAID_KeyPress.
    ''' </summary>
    Private Sub Zougen_Click(sender As Object, e As EventArgs)
        Const Pos0 As Integer = -1
        Dim Pos As Integer = Pos0

        For i As Integer = 1 To (Zougen.Length - 1)
            If Zougen(i).Equals(sender) = True Then
                IndexNum.Text = i
                Exit For
            End If
        Next
        Dim 番号 As Integer
        Dim 小計値 As Integer
        Dim Koumoku As Integer
        Dim ZouGen項目 As Integer

        番号 = Val(IndexNum.Text)
        小計値 = Val(小計.Text)
        ' The rate is assigned to an Integer, so a fractional rate is rounded: 7.5 becomes 8, and
        ' 2.5 becomes 2 by banker's rounding.
        ZouGen項目 = Val(Zougen_Suuchi(番号).Text)
        Koumoku = Val(Zougen_Koumoku(番号).Text)

        ' An empty item box gives 0, which stops here before any amount is written.
        If Koumoku = 0 Then
            MsgBox("増減の項目の設定を見なおしてください")
            Exit Sub
        End If

        金額(Koumoku).Text = Str(Int(小計値 * ZouGen項目 / 100))
        ' Recalculates the totals so they include the amount just replaced.
        Call 合計計算()
        増減率設定.Visible = False

    End Sub
    Private Sub 増減率_Click(sender As Object, e As EventArgs) Handles 増減率.Click
        増減率設定.Visible = Not (増減率設定.Visible)

    End Sub

    Private Sub Label48_Click(sender As Object, e As EventArgs) Handles Label48.Click
        増減率設定.Visible = False
    End Sub
    ''' <summary>
    ''' Only the upper bound is checked on Enter; an empty or zero item number is refused later by
    ''' Zougen_Click.
    ''' </summary>
    Private Sub Zougen_Koumoku_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then
            Dim Pos As Integer

            For i As Integer = 1 To (Zougen_Koumoku.Length - 1)
                If Zougen_Koumoku(i).Equals(sender) = True Then
                    Pos = i
                    Exit For
                End If
            Next

            If Val(Zougen_Koumoku(Pos).Text) > KaikeiKoumokuMax Then
                MsgBox("数値が範囲外です")
                Zougen_Koumoku(Pos).Text = ""
            End If

        End If

    End Sub
    ''' <summary>
    ''' On Enter, a rate outside 0 to 100 inclusive is cleared. Fractions pass here and are rounded
    ''' later when applied.
    ''' </summary>
    Private Sub Zougen_Suuchi_KeyPress(sender As Object, e As KeyPressEventArgs)

        If e.KeyChar = Chr(13) Then
            Dim Pos As Integer

            For i As Integer = 1 To (Zougen_Suuchi.Length - 1)
                If Zougen_Suuchi(i).Equals(sender) = True Then
                    Pos = i
                    Exit For
                End If
            Next
            Dim Itemp As Double = 0
            Itemp = Val(Zougen_Suuchi(Pos).Text)
            If Itemp >= 0 And Itemp <= 100 Then
            Else
                MsgBox("数値が範囲外です")
                Zougen_Suuchi(Pos).Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the printer and paper settings from My.Settings before the preview starts
    ''' printing.
    ''' </summary>
    Private Sub PrtOut_Click(sender As Object, e As EventArgs) Handles PrtOut.Click
        SetPrnProp2()

        Call PRNPreV()

    End Sub

    Private Sub Label70_Click(sender As Object, e As EventArgs) Handles Label70.Click
        プリンタ設定.Visible = False
        ' Stores the printer and paper names that the two combo handlers put into My.Settings.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Copies the paper size whose name matches the selected paper entry. If none matches, psize
    ''' stays Nothing and is still assigned.
    ''' </summary>
    Private Sub SetPrinterAndPaperSize()

        Dim pset As PrinterSettings = GetPrinterSettings()
        Dim psize As PaperSize = Nothing
        For Each psize2 As PaperSize In pset.PaperSizes   'PrinterSettings.PaperSizeCollection
            If psize2.PaperName = CStr(ReziPaperSize.SelectedItem) Then
                psize = New PaperSize(psize2.PaperName, psize2.Width, psize2.Height)
                Exit For
            End If
        Next

        With PrintDocument1
            .PrinterSettings = GetPrinterSettings()
            .DefaultPageSettings.PaperSize = psize
        End With

    End Sub
    ''' <summary>
    ''' Refills the printer and paper lists, reselects the saved names, and applies them to
    ''' PrintDocument1. Setting SelectedItem fires the SelectedIndexChanged handlers, which write
    ''' the same names back into My.Settings.
    ''' </summary>
    Public Sub SetPrnProp2()
        Dim SName As StringBuilder = New StringBuilder(256)
        Dim SNameL As Integer = SName.Capacity
        Dim sDefaultPrinter As String = String.Empty
        Dim pset As PrinterSettings
        Dim psize As PaperSize
        Dim Pos As Integer

        Dim cb As ComboBox = ReziPrtName
        cb.DropDownStyle = ComboBoxStyle.DropDownList
        cb.Items.Clear()
        For Each prtName As String In _
            PrinterSettings.InstalledPrinters
            Call cb.Items.Add(prtName)
        Next
        cb.SelectedItem = My.Settings.Rezi_prt_Name
        cb.Text = My.Settings.Rezi_prt_Name

        ' Must follow the printer selection, because GetPrinterSettings reads ReziPrtName. The
        ' paper list therefore belongs to the chosen printer, or to the system default printer
        ' when none is selected.
        pset = GetPrinterSettings()
        Dim css As ComboBox = ReziPaperSize
        css.Enabled = False
        css.Items.Clear()
        css.DropDownStyle = ComboBoxStyle.DropDownList
        For Each item As PaperSize In pset.PaperSizes
            css.Items.Add(item.PaperName)
        Next
        css.SelectedItem = My.Settings.Rezi_prn_size
        css.Text = My.Settings.Rezi_prn_size
        css.Enabled = True

        If My.Settings.Rezi_prt_Name <> "" Then PrintDocument1.PrinterSettings.PrinterName =
            My.Settings.Rezi_prt_Name
        Dim count As Integer =
            (PrintDocument1.PrinterSettings.PaperSizes.Count - 1)

        ' All paper sizes are compared by name; if several share the name, the last one is kept.
        For Pos = 0 To count
            psize = PrintDocument1.PrinterSettings.PaperSizes.Item(Pos)
            If psize.PaperName.ToString = ReziPaperSize.Text Then
                PrintDocument1.DefaultPageSettings.PaperSize = psize
            End If
        Next

    End Sub
    ''' <summary>
    ''' A new PrinterSettings targets the system default printer; it is redirected only when a
    ''' printer is selected in ReziPrtName.
    ''' </summary>
    Private Function GetPrinterSettings() As PrinterSettings

        Dim pset As New PrinterSettings

        If ReziPrtName.SelectedIndex >= 0 Then pset.PrinterName = CStr(ReziPrtName.SelectedItem)

        Return pset

    End Function

    Private Sub SetPaperSizes()

    End Sub
    ''' <summary>
    ''' Draws the receipt in millimetres from the offset saved in My.Settings. The order is a
    ''' greeting line, one line per nonzero amount, a blank line, the subtotal and tax, then the
    ''' total.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object,
        ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
        Handles PrintDocument1.PrintPage

        PictureBox1.Visible = True
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        Dim pstDialog As New PageSetupDialog() ' PageSettingsのダイアログボックス
        With pstDialog
            .EnableMetric = True ' メートル法を使う
            .Document = New PrintDocument()
            .PageSettings.Margins = New Margins(0, 0, 0, 0) ' 余白指定
        End With

        Dim StPosX, StPosY As Integer
        StPosX = My.Settings.Rezi_PosX
        StPosY = My.Settings.Rezi_PosY

        Dim KahenPosY As Single = 0
        ' The item font's size is rounded to a whole point size when assigned to an Integer, so
        ' 10.5 becomes 10.
        Dim FontSz As Integer = 項目(1).Font.Size
        Dim FontNm As String = 項目(1).Font.Name.ToString
        Dim FontSt As FontStyle = 項目(1).Font.Style
        Dim DrwFont As New Font(FontNm, FontSz, FontSt)
        Dim FontHi As Single = DrwFont.GetHeight(e.Graphics)
        ' StPosY is an Integer, so each step is rounded. With a line height of 4.2 mm, 10 + 4.2
        ' stores 14, and every line advances 4 mm.
        StPosY = StPosY + FontHi

        '挨拶
        MmDrawString(e.Graphics, "     " & Data顧客.名前.Text & "様  担当者：" & inp主担当者.Text, DrwFont, Brushes.Green, StPosX, StPosY)
        StPosY = StPosY + FontHi

        Dim Koumoku As String = ""
        Dim Kingaku As String = ""

        ' Always walks 30 slots, whatever KaikeiKoumokuMax is.
        For i As Integer = 1 To 30
            If Val(金額(i).Text) = 0 Then
                GoTo Tugi8
            End If

            ' Both strings are drawn at the same X, so the amount, padded to 40 characters,
            ' appears to the right of the name. For example, "500" gets 37 leading spaces.
            Koumoku = 項目(i).Text.PadLeft(20)
            Kingaku = 金額(i).Text.PadLeft(40)

            ' A nonzero InStr position means the type text contains "+", which selects the green
            ' and black colours; all other items print in red.
            If InStr(種別(i).Text, "+") Then
                MmDrawString(e.Graphics, Koumoku, DrwFont, Brushes.Green, StPosX, StPosY)
                MmDrawString(e.Graphics, Kingaku, DrwFont, Brushes.Black, StPosX, StPosY)
            Else
                MmDrawString(e.Graphics, Koumoku, DrwFont, Brushes.Red, StPosX, StPosY)
                MmDrawString(e.Graphics, Kingaku, DrwFont, Brushes.Red, StPosX, StPosY)
            End If
            StPosY = StPosY + FontHi

Tugi8:
        Next
        StPosY = StPosY + FontHi

        MmDrawString(e.Graphics, "     小計:" & 小計.Text & " 円 消費税：" & 消費税.Text & " 円", DrwFont, Brushes.Black, StPosX, StPosY)
        ' The total uses 合計's font size with the item font's name and style. Its height also sets
        ' the gap above the total line.
        FontSz = 合計.Font.Size
        Dim Font2 As New Font(FontNm, FontSz, FontSt)
        FontHi = Font2.GetHeight(e.Graphics)
        StPosY = StPosY + FontHi

        MmDrawString(e.Graphics, "     合計:" & 合計.Text & " 円", Font2, Brushes.Black, StPosX, StPosY)
    End Sub

    ''' <summary>
    ''' Steps back one record slot. Slots run 0 to 10 and wrap, so 0 minus 1 becomes 10. The
    ''' controls are disabled while the slot reloads.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button1.Enabled = False
        Button2.Enabled = False
        TblNum.Enabled = False

        Call データクリア_Click(Nothing, Nothing)

        TblNum.Text = CDbl(TblNum.Text) - 1

        Select Case True
            Case Val(TblNum.Text) < 0
                TblNum.Text = "10"
            Case Val(TblNum.Text) > 10
                TblNum.Text = "0"
        End Select
        ' The customer number passes through Val and Str, so "0012" becomes "12".
        Call レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), TblNum.Text)
        Button1.Enabled = True
        Button2.Enabled = True
        TblNum.Enabled = True
    End Sub

    ''' <summary>
    ''' Steps forward one record slot, wrapping 10 plus 1 to 0.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Button1.Enabled = False
        Button2.Enabled = False
        TblNum.Enabled = False

        Call データクリア_Click(Nothing, Nothing)
        TblNum.Text = CDbl(TblNum.Text) + 1

        Select Case True
            Case Val(TblNum.Text) < 0
                TblNum.Text = "10"
            Case Val(TblNum.Text) > 10
                TblNum.Text = "0"
        End Select
        Call レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), TblNum.Text)

        Button1.Enabled = True
        Button2.Enabled = True
        TblNum.Enabled = True

    End Sub

    Private Sub P_Dialog_Click(sender As Object, e As EventArgs) Handles P_Dialog.Click
        '基本選択ダイアログを表示する
        PrintDialog1.ShowDialog()

    End Sub

    Private Sub 削除_Click(sender As Object, e As EventArgs) Handles 削除.Click
        Dim Ismg As Integer
        ' MsgBox returns 2 for Cancel, which leaves the record untouched.
        Ismg = MsgBox("現在表示中の" & TblNum.Text & "回前の会計データを削除しますか？", vbOKCancel)
        If Ismg = 2 Then
            Exit Sub
        End If

        Call DecレジTbl(TblNum.Text)
        Exit Sub


    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Go_Zero.Click
        Call InpレジHyouzi_Zero()

    End Sub

    ''' <summary>
    ''' Stores the current screen in slot 0 and then shows slot 0.
    ''' </summary>
    Private Sub Copy_Click(sender As Object, e As EventArgs) Handles Copy.Click
        Call レジ保存(0)
        Call レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), 0)
    End Sub

    ''' <summary>
    ''' This changes only the in-memory setting; it is written to disk when Label70 is clicked.
    ''' </summary>
    Private Sub ReziPrtName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ReziPrtName.SelectedIndexChanged
        My.Settings.Rezi_prt_Name = ReziPrtName.Text
    End Sub

    Private Sub ReziPaperSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ReziPaperSize.SelectedIndexChanged
        My.Settings.Rezi_prn_size = ReziPaperSize.Text
    End Sub

    Private Sub ReziPrtName_TextChanged(sender As Object, e As EventArgs) Handles ReziPrtName.TextChanged
        Debug.Print(ReziPrtName.Text)
    End Sub

    Private Sub ReziPaperSize_TextChanged(sender As Object, e As EventArgs) Handles ReziPaperSize.TextChanged
        Debug.Print(ReziPaperSize.Text)
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripCopy_Click(sender As Object, e As EventArgs) Handles ToolStripCopy.Click
        Call レジ保存(0)
        Call レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), 0)

    End Sub

    Private Sub ToolStripGo_Zero_Click(sender As Object, e As EventArgs) Handles ToolStripGo_Zero.Click
        Call InpレジHyouzi_Zero()

    End Sub

    ''' <summary>
    ''' Enter stores the typed ID at index IndexNum, the index last set by Zougen_Click or
    ''' elsewhere, then saves the ID list and hides the input.
    ''' </summary>
    Private Sub InpRESERVAID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles InpRESERVAID.KeyPress
        If e.KeyChar = Chr(13) Then
            RESERVAID(IndexNum.Text).Text = InpRESERVAID.Text
            InpRESERVAID.Text = ""
            Call RESERVAID保存()
            InpRESERVAID.Visible = False
        End If
    End Sub

    Private Sub InpRESERVAID_TextChanged(sender As Object, e As EventArgs) Handles InpRESERVAID.TextChanged

    End Sub

    Private Sub InpRESERVAID_Click(sender As Object, e As EventArgs) Handles InpRESERVAID.Click

    End Sub

    Private Sub inp金額_TextChanged(sender As Object, e As EventArgs) Handles inp金額.TextChanged

    End Sub

    Private Sub 回前_Click(sender As Object, e As EventArgs) Handles 回前.Click

    End Sub

    Private Sub Hiduke_ValueChanged(sender As Object, e As EventArgs) Handles Hiduke.ValueChanged


    End Sub

    Private Sub Hiduke_TextChanged(sender As Object, e As EventArgs) Handles Hiduke.TextChanged

    End Sub

    ''' <summary>
    ''' Any text other than "未来店" switches to "未来店", so a blank label starts the cycle there.
    ''' </summary>
    Private Sub RaitenMiraiten_Click(sender As Object, e As EventArgs) Handles RaitenMiraiten.Click
        Select Case RaitenMiraiten.Text
            Case "未来店"
                RaitenMiraiten.Text = "来店済"
            Case Else
                RaitenMiraiten.Text = "未来店"
        End Select
    End Sub
End Class
