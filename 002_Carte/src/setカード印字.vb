' Lays out and prints a customer card. A customer number and name from Data顧客 are drawn on a
' preview bitmap, then on the printed page, at offsets set by two scroll bars and the
' PrnPosX/PrnPosY boxes. DrawImage builds the preview. PrintPage puts that bitmap on the page at
' millimetre scale and draws the same text again over it in green. Printer, paper, margins, fonts
' and offsets live in My.Settings: the change handlers save each value at once, and Load restores
' them, which raises those same handlers.
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.ComponentModel.Design
Imports System.Runtime.InteropServices.ComTypes
Imports System.Text

Public Class setカード印字

    Public Sub DrawImage()

        ' DrawImageEnabled's Enabled property serves as a busy flag, so a call made while a redraw
        ' is running returns at once. Load clears it first so the opening draw runs. It is cleared
        ' only at the end, so an exception midway leaves later calls returning at once.
        If (DrawImageEnabled.Enabled) Then Exit Sub
        DrawImageEnabled.Enabled = True


        ' The bitmap is sized in pixels from the picture box, but drawing on it is in millimetres,
        ' so one unit spans several pixels.
        Dim i As New Bitmap(PictureBox1.Width, PictureBox1.Height)

        Dim g As Graphics = Graphics.FromImage(i)

        'Graphicsオブジェクトの単位をミリメートルにする
        g.PageUnit = GraphicsUnit.Millimeter
        Dim psd As New PageSetupDialog 'インスタンスを生成
        psd.EnableMetric = True

        Dim _scale As Double = 1 / 2.54
        Dim dY As Integer = 0

        Dim dX As Integer = 0

        Dim Pen As Pen = New Pen(Color.Gray, 1)
        Pen.DashStyle = Drawing2D.DashStyle.Dash
        Pen.Width = 1
        Pen.Brush = Brushes.DarkGray
        ' Int drops any fraction from the box's number, so 5.8 gives 5. Both values shift the
        ' guide lines and the text.
        Dim sPosX As Single = Int(PrnPosX.Text)
        Dim sPosY As Single = Int(PrnPosY.Text)
        Dim FontHeight, FontWidth As String
        ' Dashed guides are drawn every 49 units from the Y offset. The bound is the box's pixel
        ' height used as a millimetre count: with a height of 300, lines fall at 0, 49 … 294 plus
        ' the offset, and those past the bitmap's edge are clipped.
        For dY = 0 To PictureBox1.Height Step 49
            g.DrawLine(Pen, sPosX, dY + sPosY, PictureBox1.Width + sPosX, dY + sPosY)
        Next
        '名称
        If My.Settings.Card_Num_Font Is Nothing Then
            My.Settings.Card_Num_Font = Num.Font
            My.Settings.Save()
        End If
        If My.Settings.Card_Name_Font Is Nothing Then
            My.Settings.Card_Name_Font = Namae.Font
            My.Settings.Save()
        End If

        Num.Text = Data顧客.No.Text
        ' The honorific is added only here. PrintPage sets the name without it.
        Namae.Text = Data顧客.名前.Text & " 様"

        Debug.Print(NamePos.Value)
        FontHeight = g.MeasureString(Num.Text, My.Settings.Card_Num_Font).Height
        ' The number's width pushes the name to its right. With PrnPosX 5, NamePosH 10 and a width
        ' of 20, the number starts at 15 and the name at 35, both at PrnPosY plus twice NamePos.
        ' FontWidth holds the width as a String, which VB converts back to a number in the
        ' addition.
        FontWidth = MmTextWidth(g, Num.Text, My.Settings.Card_Num_Font)
        MmDrawString(g, Num.Text, My.Settings.Card_Num_Font, Brushes.Black, sPosX + NamePosH.Value, sPosY + (NamePos.Value * 2))
        MmDrawString(g, Namae.Text, My.Settings.Card_Name_Font, Brushes.Black, sPosX + FontWidth + NamePosH.Value, sPosY + NamePos.Value * 2)
        ' This bitmap is also what PrintPage copies onto the page.
        PictureBox1.Image = i
        My.Settings.Save()
        DrawImageEnabled.Enabled = False
    End Sub
    Private Sub Setカード印字_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.Save()
    End Sub

    Private Sub Setカード印字_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DrawImageEnabled.Enabled = False
        Dim ps As System.Drawing.Printing.PaperSize
        ''用紙コンボボックスに選択可能な用紙サイズを追加する
        prnPaper.Items.Clear()
        prnPaper.DisplayMember = "PaperName"
        For Each ps In PrintDocument1.PrinterSettings.PaperSizes
            prnPaper.Items.Add(ps)
        Next ps
        prnPaper.Items.Clear()

        ' The printer list must be filled before the saved name is assigned. On a DropDownList,
        ' setting Text selects the matching entry and raises PrnName_SelectedIndexChanged, which
        ' rebuilds the paper list for that printer.
        SetPrnProp2()
        prnName.Text = My.Settings.Card_prn_Name
        prnPaper.Text = My.Settings.Card_prn_Paper
        ' Each assignment raises the box's TextChanged handler, which writes the same value back
        ' and saves.
        M_Top.Text = My.Settings.Card_M_Top
        M_Left.Text = My.Settings.Card_M_Left
        M_Buttom.Text = My.Settings.Card_M_Buttom
        M_Right.Text = My.Settings.Card_M_Right
        NamePosH.Value = My.Settings.Card_PrnPosX
        NamePos.Value = My.Settings.Card_PrnPosY
        ' The draw comes last so it sees the restored offsets.
        DrawImage()

    End Sub
    Public Sub SetPrnProp2()
        Dim DevmodeStr As New StringBuilder(256)
        Dim DevmodeSize As Integer = DevmodeStr.Capacity

        Dim DeviceName As String = String.Empty
        Dim ps As PrinterSettings


        'プリンタの一覧を取得して、prnNameに追加する
        With prnName
            .DropDownStyle = ComboBoxStyle.DropDownList
            .Items.Clear()
            For Each c As String In
                Printing.PrinterSettings.InstalledPrinters
                .Items.Add(c)
            Next
        End With

        '選択されたプリンタのPaperSizesプロパティを書き
        ps = GetPrinterSettings()

        ' prnName was just cleared, so GetPrinterSettings sees no selection and these paper names
        ' come from the default printer.
        With Me.prnPaper
            'PaperSettingを読込中だったら、prnPaperをDisableする
            .Enabled = False
            .Items.Clear()
            For Each pssi As Printing.PaperSize In ps.PaperSizes
                .Items.Add(pssi.PaperName)
            Next
            '読み込みが終了したので、prnPaperをEnableにする
            .Enabled = True
        End With


    End Sub
    '選択されているプリンタ名から、PrinterSettingsのオブジェクトを返すメソッド
    Private Function GetPrinterSettings() As PrinterSettings
        Dim ps As New PrinterSettings
        'プリンタ名を指定して、デフォルトのPaperSize及びPaperSources
        'プロパティを持ったPrintSettingオブジェクトを作る
        ' With no printer chosen yet the default printer is kept (Mono rejects an empty name).
        If Me.prnName.SelectedItem IsNot Nothing Then ps.PrinterName = Me.prnName.SelectedItem
        Return ps
    End Function


    Private Sub SetPaperSizes()
        Dim ps As PrinterSettings = GetPrinterSettings()
        With prnPaper
            .Items.Clear()
            .DropDownStyle = ComboBoxStyle.DropDownList
            For Each pssi As PaperSize In ps.PaperSizes
                .Items.Add(pssi.PaperName)
            Next
            ' Selecting the first entry raises PrnPaper_SelectedIndexChanged, which overwrites the
            ' saved paper. The list must hold at least one size, or setting index 0 throws.
            .SelectedIndex = 0
        End With
    End Sub

    Private Sub NamePosH_Scroll(sender As Object, e As ScrollEventArgs) Handles NamePosH.Scroll
        DrawImage()
        ' DrawImage reads the scroll bar directly, so the preview is current even though the
        ' setting is stored afterwards.
        My.Settings.Card_PrnPosX = NamePosH.Value
        My.Settings.Save()
    End Sub

    Private Sub NamePos_Scroll(sender As Object, e As ScrollEventArgs) Handles NamePos.Scroll
        DrawImage()
        My.Settings.Card_PrnPosY = NamePos.Value
        My.Settings.Save()
    End Sub

    Private Sub NumFont_Click(sender As Object, e As EventArgs) Handles NumFont.Click
        Dim fd As New FontDialog
        fd.Font = My.Settings.Card_Num_Font

        Try

            ' Cancel leaves the font, label and settings untouched. Any other result applies the
            ' choice to the label, saves it and redraws. Exceptions go only to the debug output.
            If fd.ShowDialog() <> DialogResult.Cancel Then
                Num.Font = fd.Font
                Num.ForeColor = fd.Color
                My.Settings.Card_Num_Font = fd.Font
                My.Settings.Save()
                DrawImage()
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub Num_Click(sender As Object, e As EventArgs) Handles Num.Click

    End Sub

    Private Sub NamaeFont_Click(sender As Object, e As EventArgs) Handles NamaeFont.Click
        Dim fd As New FontDialog
        fd.Font = My.Settings.Card_Name_Font

        Try
            ' Same flow as NumFont_Click, except that exceptions are dropped without output.
            If fd.ShowDialog() <> DialogResult.Cancel Then
                Namae.Font = fd.Font
                Namae.ForeColor = fd.Color
                My.Settings.Card_Name_Font = fd.Font
                My.Settings.Save()
                DrawImage()
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub M_Top_TextChanged(sender As Object, e As EventArgs) Handles M_Top.TextChanged
        ' Saved on every keystroke, and also when Load assigns the box.
        My.Settings.Card_M_Top = M_Top.Text
        My.Settings.Save()
    End Sub

    Private Sub M_Left_TextChanged(sender As Object, e As EventArgs) Handles M_Left.TextChanged
        My.Settings.Card_M_Left = M_Left.Text
        My.Settings.Save()
    End Sub

    Private Sub M_Right_TextChanged(sender As Object, e As EventArgs) Handles M_Right.TextChanged
        My.Settings.Card_M_Right = M_Right.Text
        My.Settings.Save()
    End Sub

    Private Sub M_Buttom_TextChanged(sender As Object, e As EventArgs) Handles M_Buttom.TextChanged
        My.Settings.Card_M_Buttom = M_Buttom.Text
        My.Settings.Save()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub
    '選択されているプリンタとプリンタに設定されている用紙を、
    '印刷対象にする
    Private Sub SetPrinterAndPaperSize()
        Dim pstmp As PrinterSettings = GetPrinterSettings()
        Dim pssel As PaperSize = Nothing

        '選択されているプリンタの中から、選ばれたPaperSizeに一致するPaperSize
        'を探し、そのPaperSizeを選ばれたPaperSizeのオブジェクトを持つ
        For Each pssi As PaperSize In pstmp.PaperSizes
            ' Papers are matched by name against the selected printer's list. The first match is
            ' copied into a new PaperSize on PrintDocument1, and when nothing matches, the page
            ' settings stay as they were.
            If pssi.PaperName = CStr(Me.prnPaper.SelectedItem) Then
                pssel = New PaperSize(pssi.PaperName, pssi.Width, pssi.Height)
                Me.PrintDocument1.DefaultPageSettings.PaperSize = pssel
                Exit For
            End If
        Next

        With Me.PrintDocument1
        End With
    End Sub
    Private Sub PureView_Click(sender As Object, e As EventArgs) Handles PureView.Click
        ' The paper is applied before the printer name is set. Failures in the name assignment and
        ' in Print are swallowed, and the form is disposed either way.
        SetPrinterAndPaperSize()
        Debug.Print(PrintDocument1.PrinterSettings.PaperSizes.ToString)
        Try
            ' An empty prnName leaves PrintDocument1 on the printer it already has.
            If prnName.Text <> "" Then PrintDocument1.PrinterSettings.PrinterName = prnName.Text
        Catch ex As Exception

        End Try
        Try
            PrintDocument1.Print()
        Catch ex As Exception

        End Try

        Me.Dispose()
    End Sub
    Private Sub PRNPreV()
        ' Only when the licence label reads exactly 試用中 does the document go to a 500 by 500
        ' anti-aliased preview, with errors shown in a message box. Otherwise it prints directly.
        If カルテ.Licence.Text = "試用中" Then
            With Me.PrintPreviewDialog1
                .Document = Me.PrintDocument1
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
        Else
            PrintDocument1.Print()

        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim nFontSize As Integer
        Dim strFontName As String
        Dim nFontstyle As FontStyle

        ' The size is stored in an Integer, so a fractional point size is rounded: 10.75 becomes
        ' 11.
        nFontSize = Num.Font.Size
        strFontName = Num.Font.Name.ToString()
        nFontstyle = Num.Font.Style

        Dim fe2 As New Font(strFontName, nFontSize, nFontstyle)

        'フォントのインチあたりの間隔を求める
        Dim lineInch As Single = fe2.GetHeight(e.Graphics)
        'Graphicsオブジェクトの単位をミリメートルにする
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        ' The preview bitmap, guide lines and black text included, lies on the page at the scale it
        ' was drawn in (96 pixels an inch), so its text falls under the green text drawn over it.
        e.Graphics.DrawImage(PictureBox1.Image, 0, 0, PictureBox1.Image.Width * 25.4F / 96, PictureBox1.Image.Height * 25.4F / 96)
        Dim psd As New PageSetupDialog 'インスタンスを生成
        psd.EnableMetric = True
        psd.Document = New PrintDocument
        psd.PageSettings.Margins = New System.Drawing.Printing.Margins(Val(M_Left.Text), Val(M_Right.Text), Val(M_Top.Text), Val(M_Buttom.Text))

        '名称
        If My.Settings.Card_Num_Font Is Nothing Then
            My.Settings.Card_Num_Font = Num.Font
            My.Settings.Save()
        End If
        If My.Settings.Card_Name_Font Is Nothing Then
            My.Settings.Card_Name_Font = Namae.Font
            My.Settings.Save()
        End If

        ' These overwrite the labels, so after printing, Namae lacks the honorific until the next
        ' DrawImage.
        Num.Text = Data顧客.No.Text
        Namae.Text = Data顧客.名前.Text

        Debug.Print(NamePos.Value)
        ' The offsets are re-read from the controls at print time, so changes made since the last
        ' preview move the green text but not the bitmap beneath it.
        Dim FontWidth = MmTextWidth(e.Graphics, Num.Text, My.Settings.Card_Num_Font)
        MmDrawString(e.Graphics, Num.Text, My.Settings.Card_Num_Font, Brushes.Green, Int(PrnPosX.Text) + NamePosH.Value, Int(PrnPosY.Text) + (NamePos.Value * 2))
        MmDrawString(e.Graphics, Namae.Text, My.Settings.Card_Name_Font, Brushes.Green, Int(PrnPosX.Text) + FontWidth + NamePosH.Value, Int(PrnPosY.Text) + NamePos.Value * 2)
        My.Settings.Save()

    End Sub

    Private Sub PrnName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles prnName.SelectedIndexChanged
        My.Settings.Card_prn_Name = prnName.Text
        ' The paper list is the chosen printer's; the saved paper stays chosen where it has it, and
        ' none is chosen otherwise.
        Dim Paper As String = My.Settings.Card_prn_Paper
        ' The saved paper is read before this call because SetPaperSizes selects index 0, and that
        ' selection's handler overwrites Card_prn_Paper. FindStringExact returns -1 for an absent
        ' name, which clears the selection.
        SetPaperSizes()
        prnPaper.SelectedIndex = prnPaper.FindStringExact(Paper)
        My.Settings.Save()
    End Sub

    Private Sub PrnPaper_SelectedIndexChanged(sender As Object, e As EventArgs) Handles prnPaper.SelectedIndexChanged
        ' Runs on every selection change, including those made by SetPaperSizes and
        ' PrnName_SelectedIndexChanged.
        My.Settings.Card_prn_Paper = prnPaper.Text
        My.Settings.Save()
    End Sub

    Private Sub PrnName_TextChanged(sender As Object, e As EventArgs) Handles prnName.TextChanged

    End Sub

    Private Sub P_Dialog_Click(sender As Object, e As EventArgs) Handles P_Dialog.Click
        ' The dialog's result is not used here.
        PrintDialog1.ShowDialog()
    End Sub

    Private Sub PrintPreviewDialog1_Load(sender As Object, e As EventArgs) Handles PrintPreviewDialog1.Load

    End Sub
End Class
