' Lays out and prints a direct-mail card for the customer shown on Data顧客: a zip code in seven
' boxes, a wrapped address, the name with " 様", and optionally how many days have passed since the
' last visit. DrawImage draws all of this into a bitmap in PictureBox1 as a preview and copies the
' customer's zip, address and name into this form's labels. The PrintPage handler then draws that
' bitmap and redraws the same text in millimetres from those labels, so DrawImage must have run
' before a print. The print entry points (手動発行, 誕生日DM発行, 周期DM発行) go through PrintOut, which picks
' paper and printer, and then through PRNPreV, which calls PrintDocument1.Print. Offsets, margins,
' fonts, printer and paper live in My.Settings; Read_DM_Setting restores them on load, and the
' handlers write them back as the controls change, while PD_Width is the shared right-hand limit
' that decides wrapping and font shrinking.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Management
Imports System.Text

Public Class setDM

    ''' <summary>
    ''' Declares the Win32 GetDefaultPrinter from winspool.drv, which writes the default printer's
    ''' name into the StringBuilder, takes the buffer length in characters through size, and returns
    ''' False when the buffer is too small or no default printer exists.
    ''' </summary>
    Private Declare Auto Function GetDefaultPrinter _
                    Lib "winspool.drv" (ByVal pszBuffer As _
System.Text.StringBuilder, ByRef size As Integer) As Boolean

    ''' <summary>
    ''' Label arrays filled in Form1_Load: slots 1 to 10 hold the 日付 and 種別 labels, and slot 0 stays
    ''' Nothing so the labels are addressed 1-based.
    ''' </summary>
    Public hiduke() As Label
    Public dm() As Label
    ''' <summary>
    ''' Set by SetPRNPreV to 1/2.54, the number of inches in a centimetre.
    ''' </summary>
    Public PondMilli As Double
    ''' <summary>
    ''' Reset to 0 by PRNPreV before every print job.
    ''' </summary>
    Public m_currentPage As Integer = 0
    ''' <summary>
    ''' Wrapped address lines at indices 0 to 5; the wrap loops in DrawImage and PrintPage ReDim it
    ''' on each attempt, so it holds only the lines from the last layout run, and only indices 0 to
    ''' 2 are ever drawn.
    ''' </summary>
    Public add(5) As String

    ''' <summary>
    ''' Saves settings each time the form gains focus, so values the TextChanged handlers changed
    ''' only in memory reach disk even if the form is never closed normally.
    ''' </summary>
    Private Sub SetDM_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        My.Settings.Save()
    End Sub

    Private Sub SetDM_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.Save()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ReDim(10) gives indices 0 to 10, matching the 1-to-10 numbering of the labels.
        ReDim hiduke(10)
        ReDim dm(10)
        hiduke(1) = 日付1
        hiduke(2) = 日付2
        hiduke(3) = 日付3
        hiduke(4) = 日付4
        hiduke(5) = 日付5
        hiduke(6) = 日付6
        hiduke(7) = 日付7
        hiduke(8) = 日付8
        hiduke(9) = 日付9
        hiduke(10) = 日付10

        dm(1) = 種別1
        dm(2) = 種別2
        dm(3) = 種別3
        dm(4) = 種別4
        dm(5) = 種別5
        dm(6) = 種別6
        dm(7) = 種別7
        dm(8) = 種別8
        dm(9) = 種別9
        dm(10) = 種別10

        ' プリンター設定 コンボボックスに現在設定のプリンターを表示
        prnPaper.Items.Clear()
        Dim I As PaperSize
        prnPaper.DisplayMember = "PaperName"
        ' Fills the paper list with PaperSize objects shown by PaperName; SetPRNPreV, called
        ' below, clears this list and refills it with plain name strings.
        For Each I In PrintDocument1.PrinterSettings.PaperSizes
            prnPaper.Items.Add(I)
        Next

        ' Order matters: Read_DM_Setting applies stored fonts and offsets first, then SetPRNPreV
        ' fills the printer and paper lists, sets PD_Width and draws the preview with those
        ' values.
        Read_DM_Setting()
        SetPRNPreV()

        prnName.Text = My.Settings.DM_prn_Name
        prnPaper.Text = My.Settings.DM_prn_Paper
        M_Top.Text = My.Settings.Card_M_Top
        M_Left.Text = My.Settings.Card_M_Left
        M_Right.Text = My.Settings.Card_M_Right
        M_Buttom.Text = My.Settings.Card_M_Buttom

        ' Redraws after the stored printer, paper and margins have been put back into the
        ' controls.
        DrawImage(True, 前回来店日.Checked)

        ' The form takes the position and width of Dataカット. It keeps its own height, which
        ' under Mono's larger scaling is more than Dataカット's and holds the printer choice.
        Me.Top = Dataカット.Top
        Me.Left = Dataカット.Left
        Me.Width = Dataカット.Width


    End Sub

    ''' <summary>
    ''' Prepares the form for drawing: SetPrnProp2 refills the printer and paper lists, PD_Width
    ''' gets its 90 mm wrap limit, and the preview is redrawn with the zip boxes shown.
    ''' </summary>
    Sub SetPRNPreV()
        PondMilli = 0.39370078740157477
        Me.prnPaper.Items.Clear()
        SetPrnProp2()

        ' Until this line runs PD_Width is 0, so every address prefix would count as too wide;
        ' with no X offset the address starts at 30 mm, and 90 leaves 60 mm per line.
        PD_Width = 90
        LOAD_Flag.Checked = False
        DrawImage(True, 前回来店日.Checked)

    End Sub
    ''' <summary>
    ''' Restores fonts, print pattern, margins, offsets and the address-to-name distance from
    ''' My.Settings, then builds the last-visit sentence. For each stored font, a setting that is
    ''' Nothing makes ToString throw, and the Catch stores the label's current font as the default,
    ''' so a first run starts from the designer fonts.
    ''' </summary>
    Sub Read_DM_Setting()

        Try    '2013.1.18
            If My.Settings.DM_Zip_Font.ToString = Nothing Then
                My.Settings.DM_Zip_Font = Zip1.Font
            Else
                Zip1.Font = My.Settings.DM_Zip_Font
            End If
        Catch ex As Exception
            My.Settings.DM_Zip_Font = Zip1.Font
        End Try
        ' All seven zip digit labels share the one stored zip font.
        Zip1.Font = My.Settings.DM_Zip_Font
        Zip2.Font = My.Settings.DM_Zip_Font
        Zip3.Font = My.Settings.DM_Zip_Font
        Zip4.Font = My.Settings.DM_Zip_Font
        Zip5.Font = My.Settings.DM_Zip_Font
        Zip6.Font = My.Settings.DM_Zip_Font
        Zip7.Font = My.Settings.DM_Zip_Font


        Try    '2013.1.18
            If My.Settings.Font_ADD.ToString = Nothing Then
                My.Settings.Font_ADD = Zip1.Font
            Else
                Adrs.Font = My.Settings.Font_ADD
            End If
        Catch ex As Exception
            My.Settings.Font_ADD = Zip1.Font
            Adrs.Font = My.Settings.Font_ADD
        End Try


        Try    '2013.1.18
            If My.Settings.Font_Name.ToString = Nothing Then
                My.Settings.Font_Name = Zip1.Font
                Atena.Font = Zip1.Font
            Else
                Atena.Font = My.Settings.Font_Name
            End If
        Catch ex As Exception
            My.Settings.Font_Name = Zip1.Font
            Atena.Font = My.Settings.Font_Name
        End Try


        Try    '2013.1.18
            If My.Settings.Font_Raiten.ToString = Nothing Then
                My.Settings.Font_Raiten = RaitenSpan.Font
                RaitenSpan.Font = My.Settings.Font_Name
            Else
                RaitenSpan.Font = My.Settings.Font_Raiten
            End If
        Catch ex As Exception
            My.Settings.Font_Name = RaitenSpan.Font
            RaitenSpan.Font = My.Settings.Font_Name
        End Try


        ' The pattern flag decides, in Pattern_Visible, whether the address and name labels sit
        ' high or low on the preview.
        PrnUpper.Checked = My.Settings.DM_Prin_Ptn
        Pattern_Visible()
        M_Top.Text = My.Settings.Card_M_Top
        M_Left.Text = My.Settings.Card_M_Left
        M_Right.Text = My.Settings.Card_M_Right
        M_Buttom.Text = My.Settings.Card_M_Buttom
        ' An empty stored name leaves PrintDocument1 on the printer it already had, which at start
        ' is the system default.
        If My.Settings.DM_prn_Name <> "" Then PrintDocument1.PrinterSettings.PrinterName = My.Settings.DM_prn_Name

        PrnPosX.Text = My.Settings.DM_PosX
        PrnPosY.Text = My.Settings.DM_PosY
        ' Assigning a Value outside the control's Minimum-to-Maximum range throws, and the
        ' fallback is then 20 mm.
        Try
            AddNamePos.Value = My.Settings.DM_AddNamaePos
        Catch ex As Exception
            AddNamePos.Value = 20
        End Try

        ' 前回来店日を表示
        If Len(Data顧客.DateZenkai.Text) <> 0 Then
            ' A non-empty DateZenkai must hold text that Date.Parse can read, because a parse
            ' failure is not caught here.
            Dim d As Date = Date.Parse(Data顧客.DateZenkai.Text)
            Dim DateSubs As Long
            ' DateDiff with DateInterval.Day counts calendar-day boundaries from the last visit to
            ' today; a visit on the 1st, seen on the 11th, gives 10 whatever the hour of either.
            DateSubs = DateDiff(DateInterval.Day, d, Date.Now.Date)
            RaitenSpan.Text = "前回のご来店は" & Data顧客.DateZenkai.Text & "(" & DateSubs.ToString & "日前)でした。"
        Else
            RaitenSpan.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Right-hand limit in millimetres for the address and the name: a line whose start X plus
    ''' measured width passes it is wrapped or set in a smaller font. It stays 0 until SetPRNPreV
    ''' sets it to 90.
    ''' </summary>
    Public PD_Width As Integer = 0
    ' PrintDocumentのPrintPageイベントハンドラ
    Sub PrintDocument1_PrintPage( _
        ByVal sender As Object, ByVal e As PrintPageEventArgs) _
            Handles PrintDocument1.PrintPage

        '部分的にイメージで印刷
        ' All coordinates and sizes in this handler are in millimetres. The preview lies at the
        ' scale it was drawn in (96 pixels an inch), its zip boxes and text under the text below.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        ' The factor 25.4/96 turns 96-dpi pixels into millimetres, so a 378-pixel-wide preview is
        ' drawn 100 mm wide.
        e.Graphics.DrawImage(PictureBox1.Image, 0, 0, PictureBox1.Image.Width * 25.4F / 96, PictureBox1.Image.Height * 25.4F / 96)


        Dim PD_Out As New PageSetupDialog
        PD_Out.EnableMetric = True
        PD_Out.Document = New PrintDocument()

        ' Val gives 0 for an empty or non-numeric box, and Margins takes whole hundredths of an
        ' inch.
        PD_Out.PageSettings.Margins = New Margins(Val(M_Left.Text), Val(M_Right.Text), Val(M_Top.Text), Val(M_Buttom.Text) _
)

        Dim Name_X As Integer = 0
        Dim Name_Y As Integer = 0
        ' Zip digits start 40 mm across and 10 mm down from the page origin, before the user's
        ' offsets are added.
        Dim asPoint As Integer = 40
        Dim zPoint As Integer = 10
        ' When the X box is empty, both offset boxes are refilled from settings; where the text
        ' changes, this fires their TextChanged handlers, which store the values again.
        If PrnPosX.Text = "" Then
            PrnPosX.Text = My.Settings.DM_PosX
            PrnPosY.Text = My.Settings.DM_PosY
        End If
        ' Val reads the leading number and gives 0 for text without one. With "5" in X, "3" in Y
        ' and an AddNamePos of 20, the address starts 35 mm across and 23 mm down, and the zip row
        ' moves by the same offsets.
        Name_X = 30 + Val(PrnPosX.Text)
        Name_Y = AddNamePos.Value + Val(PrnPosY.Text)

        ' Val, as above, so an empty Y box counts as 0.
        asPoint = asPoint + Val(PrnPosX.Text)
        zPoint = zPoint + Val(PrnPosY.Text)


        ' Line height of the address font in millimetres, since Font.GetHeight(Graphics) answers
        ' in the Graphics' page unit; it spaces the address lines and sets the gap before the
        ' name.
        Dim Hoge As Single = 0

        Dim tText As String
        tText = Zip.Text
        ' Hyphens are dropped, so "123-4567" becomes "1234567", one character per box. If fewer
        ' than seven characters are left, Substring throws, and from this handler that exception
        ' reaches PrintDocument1.Print in PRNPreV, which shows its message.
        tText = Replace(tText, "-", "")



        ' Each digit goes to a fixed offset from asPoint: 0, 7 and 14 mm for the first three, then
        ' 23, 30, 36 and 42 mm, leaving a wider gap after the third.
        MmDrawString(e.Graphics, tText.Substring(0, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint, _
                        zPoint)
        MmDrawString(e.Graphics, tText.Substring(1, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 7, _
                        zPoint)
        MmDrawString(e.Graphics, tText.Substring(2, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 14, _
                        zPoint)
        MmDrawString(e.Graphics, tText.Substring(3, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 23, _
                        zPoint)
        MmDrawString(e.Graphics, tText.Substring(4, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 30, _
                        zPoint)
        MmDrawString(e.Graphics, tText.Substring(5, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 36, _
                        zPoint)
        MmDrawString(e.Graphics, tText.Substring(6, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 42, _
                        zPoint)

        Dim a As String = ""
        Dim buttomChar As Integer
        Dim bar_Y As Integer = 0
        Dim TextWidthX As Integer
        ' Font.Size is a Single and is rounded into this Integer, so the shrinking below works in
        ' whole points.
        TextWidthX = Adrs.Font.Size
        Dim fmyname As String
        fmyname = Adrs.Font.Name.ToString()
        Dim fstyle As FontStyle
        fstyle = Adrs.Font.Style
        Dim fntAdd As Font
        Dim l As Integer
        ' Wraps the address into at most three lines. Each pass measures ever longer prefixes of
        ' the current line, splits at the first prefix whose end would pass PD_Width, moves the
        ' rest into the next slot, and jumps back to L0 to measure that rest. If a fourth line is
        ' needed, the font loses one point and the layout restarts; below 8 points it stops with
        ' the last split it made.
        Do
            ReDim add(5)
            add(l) = Adrs.Text

            fntAdd = New Font(fmyname, TextWidthX, fstyle)
L0:
            Hoge = fntAdd.GetHeight(e.Graphics)

            ' The loop stops at Len - 1, so a line that crosses the limit only with its last
            ' character stays whole.
            For i As Integer = 1 To Len(add(l)) - 1
                a = add(l).Substring(0, i)
                ' Worked case: with Name_X at 35 and PD_Width at 90, a line may be 55 mm wide, so
                ' an address measuring 130 mm splits into about 55, 55 and 20 mm, three lines, and
                ' is accepted.
                If MmTextWidth(e.Graphics, a, fntAdd) + Name_X > PD_Width Then
                    buttomChar = i
                    bar_Y = Len(add(l)) - buttomChar
                    add(l + 1) = add(l).Substring(i, bar_Y)

                    add(l) = add(l).Substring(0, i)

                    ' After the fifth split the loop no longer jumps back, so add(5) holds
                    ' whatever text remains.
                    l = l + 1
                    If l < 5 Then
                        GoTo L0
                    End If
                    Exit For
                End If
            Next

            ' An l above 2 means the text reached add(3) or later, more than the three lines drawn
            ' below.
            If l > 2 Then
                TextWidthX = TextWidthX - 1
                If TextWidthX < 8 Then
                    Exit Do
                Else
                    l = 0

                    ReDim add(5)
                End If
            Else
                Exit Do
            End If
        Loop

        ' Only add(0) to add(2) are drawn, and any text in later slots is left out.
        MmDrawString(e.Graphics, add(0), fntAdd, Brushes.Black, Name_X + 0.0, Name_Y + 0.0)

        If Len(add(1)) <> 0 Then
            ' Name_Y is an Integer, so adding the Single line height rounds it: 23 + 4.6 stores
            ' 28, and each line starts on a whole millimetre.
            Name_Y = Name_Y + Hoge
            MmDrawString(e.Graphics, add(1), fntAdd, Brushes.Black, Name_X + 0.0, Name_Y + 0.0)
        End If

        If Len(add(2)) <> 0 Then
            Name_Y = Name_Y + Hoge
            MmDrawString(e.Graphics, add(2), fntAdd, Brushes.Black, Name_X + 0.0, Name_Y + 0.0)
        End If


        ' The name keeps the stored font but loses one point at a time until Name_X plus its width
        ' fits inside PD_Width, stopping below 8 points.
        TextWidthX = My.Settings.Font_Name.Size
        Dim fnt3 As Font

        Do
            fnt3 = New Font(My.Settings.Font_Name.Name, TextWidthX, My.Settings.Font_Name.Style)
            If MmTextWidth(e.Graphics, Atena.Text, fnt3) + Name_X > PD_Width Then
                TextWidthX = TextWidthX - 1
                If TextWidthX < 8 Then
                    Exit Do
                End If
            Else
                Exit Do
            End If

        Loop

        ' The name is set two address-line heights below the last address line drawn.
        Name_Y = Name_Y + (Hoge * 2)

        MmDrawString(e.Graphics, Atena.Text, fnt3, Brushes.Black, Name_X + 0.0, Name_Y + 0.0)


        ' 前回来店日
        ' 2012.11.20 12:33

        If 前回来店日.Checked Then
            ' The font size comes from the RaitenSpan label, while the family and style come from
            ' the stored Font_Raiten setting.
            Dim FontSize_Raiten As Integer
            Dim FontName_Raiten As String
            Dim Fontstyle_Raiten As FontStyle
            FontSize_Raiten = RaitenSpan.Font.Size
            FontName_Raiten = RaitenSpan.Font.Name.ToString()
            Fontstyle_Raiten = RaitenSpan.Font.Style
            Dim HogeRaiten As Single = 0
            Dim fntSpan As Font

            Try    '2013.1.18
                If My.Settings.Font_Raiten.ToString = Nothing Then
                    My.Settings.Font_Raiten = RaitenSpan.Font
                    My.Settings.Save()
                Else
                    RaitenSpan.Font = My.Settings.Font_Raiten
                End If
            Catch ex As Exception
                My.Settings.Font_Raiten = RaitenSpan.Font
                My.Settings.Save()

            End Try

            fntSpan = New Font(My.Settings.Font_Raiten.Name, FontSize_Raiten, My.Settings.Font_Raiten.Style)

            HogeRaiten = fntSpan.GetHeight(e.Graphics)
            ' The last-visit line sits three of its own line heights below the name.
            Name_Y = Name_Y + HogeRaiten * 3
            MmDrawString(e.Graphics, RaitenSpan.Text, fntSpan, Brushes.Black, Name_X + 0.0, Name_Y)
        End If

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Stores the print pattern, and redraws only while LOAD_Flag is hidden.
    ''' </summary>
    Private Sub PrnUpper_CheckedChanged(sender As Object, e As EventArgs) Handles PrnUpper.CheckedChanged

        My.Settings.DM_Prin_Ptn = PrnUpper.Checked

        If LOAD_Flag.Visible = False Then
            DrawImage(True, 前回来店日.Checked)
            Pattern_Visible()
        End If

    End Sub

    ''' <summary>
    ''' Moves the preview's address and name labels to fixed pixel positions: higher on the form
    ''' when PrnUpper is checked, lower otherwise; Case tf matches True.
    ''' </summary>
    Sub Pattern_Visible()
        Dim tf As Boolean = True
        Select Case PrnUpper.Checked
            Case False
                Adrs.Left = 82
                Adrs.Top = 130
                Atena.Left = 82
                Atena.Top = 186
            Case tf
                Adrs.Left = 82
                Adrs.Top = 50
                Atena.Left = 82
                Atena.Top = 110
        End Select
    End Sub

    ''' <summary>
    ''' Enter does not change the text, so this stores the value exactly as typed.
    ''' </summary>
    Private Sub PrnPosX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PrnPosX.KeyPress
        If e.KeyChar = vbCr Then
            My.Settings.DM_PosX = PrnPosX.Text
        End If
    End Sub

    ''' <summary>
    ''' Every edit is copied into the setting in memory; the Try drops any error from that
    ''' assignment and leaves the previous value in place.
    ''' </summary>
    Private Sub PrnPosX_TextChanged(sender As Object, e As EventArgs) Handles PrnPosX.TextChanged

        Try
            My.Settings.DM_PosX = PrnPosX.Text
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PrnPosY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PrnPosY.KeyPress
        If e.KeyChar = vbCr Then
            My.Settings.DM_PosY = PrnPosY.Text
        End If
    End Sub

    ''' <summary>
    ''' As with PrnPosX, each edit goes to DM_PosY in memory and reaches disk on the next Save.
    ''' </summary>
    Private Sub PrnPosY_TextChanged(sender As Object, e As EventArgs) Handles PrnPosY.TextChanged
        Try
            My.Settings.DM_PosY = PrnPosY.Text
        Catch ex As Exception

        End Try
    End Sub

    ' DM印刷
    Sub PrintOut()

        Try

        Catch ex As Exception

        End Try

        ' Picks the paper matching prnPaper first; the next line then sets portrait, so every job
        ' leaves here portrait whatever orientation the caller set.
        SetPrinterAndPaperSize()
        PrintDocument1.DefaultPageSettings.Landscape = False
        Debug.Print(PrintDocument1.PrinterSettings.PaperSizes.ToString())

        Try
            ' An empty printer box keeps the printer that PrintDocument1 already has.
            If prnName.Text <> "" Then PrintDocument1.PrinterSettings.PrinterName = prnName.Text
        Catch ex As Exception

        End Try
        ' PrintPage draws from PictureBox1.Image and from the labels that DrawImage filled, so the
        ' preview must be current when this runs.
        PRNPreV()
    End Sub

    Public Sub PureView_Click(sender As Object, e As EventArgs) Handles PureView.Click

        手動発行()

    End Sub

    ' ツールバーから
    Public Sub 手動発行()
        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintOut()

        ' IncDM receives a label naming how the card was issued; the other two entry points pass
        ' 誕生日 and 来店日で検索.
        IncDM("手動発行")

    End Sub

    ' 誕生日 記入時 ＤＭ発行
    Public Sub 誕生日DM発行()

        PrintOut()

        IncDM("誕生日")

    End Sub

    ' 来店日検索からの一斉発行
    Public Sub 周期DM発行()
        PrintOut()

        IncDM("来店日で検索")

    End Sub

    ''' <summary>
    ''' Sends the job straight to the printer through PrintDocument1, with no preview dialog. Any
    ''' error, including one thrown inside PrintPage, is shown in a message box and the job is
    ''' abandoned.
    ''' </summary>
    Private Sub PRNPreV()
        m_currentPage = 0

        Try
            PrintDocument1.Print()

        Catch ex As Exception
            Debug.Print(ex.Message)
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Margin_Click(sender As Object, e As EventArgs)
        Dim doc As PrintDocument = New PrintDocument()
        AddHandler doc.PrintPage, AddressOf PrintDocument1_PrintPage
        Dim pageSettingDialog As PageSetupDialog = New PageSetupDialog()
        pageSettingDialog.Document = doc

        If pageSettingDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
        End If
    End Sub

    Private Sub PrnMiddle_CheckedChanged(sender As Object, e As EventArgs) Handles PrnMiddle.CheckedChanged

        ' Stores PrnUpper's state, not PrnMiddle's, so the setting means "upper pattern chosen"
        ' whichever of the two changed.
        My.Settings.DM_Prin_Ptn = PrnUpper.Checked
        If LOAD_Flag.Visible = False Then
            DrawImage(True, 前回来店日.Checked)
            Pattern_Visible()

        End If


    End Sub

    ''' <summary>
    ''' Renders the preview bitmap at PictureBox1's size, copying the current customer's zip,
    ''' address and name from Data顧客 into this form's labels on the way. ZipBox adds the orange-red
    ''' boxes, and DateSpan adds the last-visit line. The layout uses the same origins, offsets,
    ''' wrap limit and shrinking rules as PrintPage, and the finished bitmap replaces
    ''' PictureBox1.Image before settings are saved.
    ''' </summary>
    Sub DrawImage(ZipBox As Boolean, DateSpan As Boolean)
        Dim Namae_X As Integer = 0
        Dim Name_Y As Integer = 0
        Dim asPoint As Integer = 40
        Dim zPoint As Integer = 10
        Dim mmUnit As Double = 0.39370078740157477
        RitenFont.Enabled = True        ' 前回来店日設定ボタン

        Dim pBox As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Dim g As Graphics = Graphics.FromImage(pBox)

        g.PageUnit = GraphicsUnit.Millimeter
        Dim PD_Out As New PageSetupDialog
        PD_Out.EnableMetric = True


        ' Same origin as PrintPage: 30 mm plus the X offset across, and AddNamePos plus the Y
        ' offset down.
        Namae_X = Val(PrnPosX.Text) + 30
        Name_Y = Val(PrnPosY.Text) + AddNamePos.Value

        asPoint = 40
        zPoint = 10

        asPoint = asPoint + Val(PrnPosX.Text)
        zPoint = zPoint + Val(PrnPosY.Text)


        Dim Hoge As Single = 0
        Dim HogeRaiten As Single = 0
        Zip.Text = Data顧客.Zip.Text
        Dim tText As String
        tText = Zip.Text
        tText = Replace(tText, "-", "")
        ' Because of the Try, a zip shorter than seven characters just stops drawing at the first
        ' missing digit instead of failing the whole preview.
        Try
        MmDrawString(g, tText.Substring(0, 1), _
                                My.Settings.DM_Zip_Font, _
                                Brushes.Black, _
                                asPoint, _
                                zPoint)
        MmDrawString(g, tText.Substring(1, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 7, _
                        zPoint)
        MmDrawString(g, tText.Substring(2, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 14, _
                        zPoint)
        MmDrawString(g, tText.Substring(3, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 23, _
                        zPoint)
        MmDrawString(g, tText.Substring(4, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 30, _
                        zPoint)
        MmDrawString(g, tText.Substring(5, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 36, _
                        zPoint)
        MmDrawString(g, tText.Substring(6, 1), _
                        My.Settings.DM_Zip_Font, _
                        Brushes.Black, _
                        asPoint + 42, _
                        zPoint)
        Catch ex As Exception

        End Try
        Dim ZorFilW As Single
        Dim ZorFilH As Single
        Dim ZorFilNum_W As Single
        Dim ZorFilNum_H As Single

        ' DrawRectangle takes width before height, and these calls pass the H values first, so the
        ' first three boxes are 5.7 mm wide and 6.5 mm tall and the last four are 5.6 by 6.4.
        ZorFilW = 6.5
        ZorFilH = 5.7


        ZorFilNum_W = 6.4
        ZorFilNum_H = 5.6


        ' zipBoxVisible
        If ZipBox Then
            ' A 0.5 mm pen outlines the first three boxes and a 0.3 mm pen the last four, which
            ' start at 23, 29, 35 and 41 mm.
            Dim myPen1 As New Pen(Color.OrangeRed, 0.5)
            Dim myPen2 As New Pen(Color.OrangeRed, 0.3)

            g.DrawRectangle(myPen1, asPoint, zPoint, ZorFilH, ZorFilW)
            g.DrawRectangle(myPen1, asPoint + 7, zPoint, ZorFilH, ZorFilW)
            g.DrawRectangle(myPen1, asPoint + 14, zPoint, ZorFilH, ZorFilW)
            g.DrawRectangle(myPen2, asPoint + 23, zPoint, ZorFilNum_H, ZorFilNum_W)
            g.DrawRectangle(myPen2, asPoint + 29, zPoint, ZorFilNum_H, ZorFilNum_W)
            g.DrawRectangle(myPen2, asPoint + 35, zPoint, ZorFilNum_H, ZorFilNum_W)
            g.DrawRectangle(myPen2, asPoint + 41, zPoint, ZorFilNum_H, ZorFilNum_W)

        End If

        Dim a As String = ""
        Dim buttomChar As Integer
        Dim bar_Y As Integer = 0
        Dim TextWidthX As Integer

        Adrs.Font = My.Settings.Font_ADD
        TextWidthX = Adrs.Font.Size
        Dim fmyname As String
        fmyname = Adrs.Font.Name.ToString()
        Dim fstyle As FontStyle
        fstyle = Adrs.Font.Style
        Dim fntAdd As Font
        Dim l As Integer
        Do
            ' The address is 市町村 followed directly by 番地, with no separator between them.
            Adrs.Text = Data顧客.市町村.Text & Data顧客.番地.Text

            ReDim add(5)
            add(l) = Adrs.Text
L0:
            ' The font is rebuilt at L0 here, so each jump back recreates it at the same size.
            fntAdd = New Font(fmyname, TextWidthX, fstyle)

            Hoge = fntAdd.GetHeight(g)

            For i As Integer = 1 To Len(add(l)) - 1
                a = add(l).Substring(0, i)
                If MmTextWidth(g, a, fntAdd) + Namae_X > PD_Width Then
                    buttomChar = i
                    bar_Y = Len(add(l)) - buttomChar
                    add(l + 1) = add(l).Substring(i, bar_Y)

                    add(l) = add(l).Substring(0, i)

                    l = l + 1
                    If l < 5 Then
                        GoTo L0
                    End If
                    Exit For
                End If
            Next

            If l > 2 Then
                TextWidthX = TextWidthX - 1
                If TextWidthX < 8 Then
                    Exit Do
                Else
                    l = 0

                    ReDim add(5)
                End If
            Else
                Exit Do
            End If
        Loop

        ' The first line uses the stored address font at full size, while any further lines use
        ' fntAdd, which the loop may have shrunk.
        MmDrawString(g, add(0), My.Settings.Font_ADD, Brushes.Black, Namae_X + 0.0, Name_Y + 0.0)

        If Len(add(1)) <> 0 Then
            Name_Y = Name_Y + Hoge
            MmDrawString(g, add(1), fntAdd, Brushes.Black, Namae_X + 0.0, Name_Y + 0.0)
        End If
        If Len(add(2)) <> 0 Then
            Name_Y = Name_Y + Hoge
            MmDrawString(g, add(2), fntAdd, Brushes.Black, Namae_X + 0.0, Name_Y + 0.0)
        End If

        ' The honorific " 様" is added here, so PrintPage prints Atena.Text as it stands.
        Atena.Text = Data顧客.名前.Text & " 様"
        TextWidthX = My.Settings.Font_Name.Size

        Dim fnt3 As Font
        Do
            fnt3 = New Font(My.Settings.Font_Name.Name, TextWidthX, My.Settings.Font_Name.Style)
            ' The gap before the name is measured with the address font, not the name font.
            Hoge = fntAdd.GetHeight(g)
            If MmTextWidth(g, Atena.Text, fnt3) + Namae_X > PD_Width Then
                TextWidthX = TextWidthX - 1
                If TextWidthX < 8 Then
                    Exit Do
                End If
            Else
                Exit Do
            End If

        Loop

        Name_Y = Name_Y + (Hoge * 2)

        MmDrawString(g, Atena.Text, fnt3, Brushes.Black, Namae_X + 0.0, Name_Y + 0.0)

        If DateSpan Then
            Dim FontSize_Raiten As Integer
            Dim FontName_Raiten As String
            Dim Fontstyle_Raiten As FontStyle
            FontSize_Raiten = RaitenSpan.Font.Size
            FontName_Raiten = RaitenSpan.Font.Name.ToString()
            Fontstyle_Raiten = RaitenSpan.Font.Style


            Dim fntSpan As Font

            Try    '2013.1.18
                ' With no stored font, the form's own font is stored and saved at once.
                If My.Settings.Font_Raiten.ToString = Nothing Then
                    My.Settings.Font_Raiten = Me.Font
                    My.Settings.Save()
                Else
                    RaitenSpan.Font = My.Settings.Font_Raiten
                End If
            Catch ex As Exception
                My.Settings.Font_Raiten = RaitenSpan.Font
                My.Settings.Save()

            End Try

            fntSpan = New Font(My.Settings.Font_Raiten.Name, FontSize_Raiten, My.Settings.Font_Raiten.Style)

            HogeRaiten = fntSpan.GetHeight(g)
            Name_Y = Name_Y + HogeRaiten * 3
            MmDrawString(g, RaitenSpan.Text, fntSpan, Brushes.Black, Namae_X + 0.0, Name_Y)
        End If

        ' The Graphics is released before the bitmap goes to PictureBox1, so all drawing is
        ' finished first.
        g.Dispose()
        PictureBox1.Image = pBox

        ' 設定を保存
        My.Settings.Save()

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Namae_Click(sender As Object, e As EventArgs) Handles Atena.Click

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PrnPaperSize_SelectedIndexChanged(sender As Object, e As EventArgs)

        'プリンタポート設定
        If prnPaper.Enabled Then
            My.Settings.DM_prn_Paper = prnPaper.Text
            'プリンタドキュメント(印刷内容)の用紙設定を変更する
            PrintDocument1.DefaultPageSettings.PaperSize = DirectCast(prnPaper.SelectedItem, System.Drawing.Printing.PaperSize)

        End If
    End Sub

    '*****************************
    '* プリンターと用紙サイズを設定
    '*****************************
    Private Sub SetPrinterAndPaperSize()

        'プリンター設定オブジェクトを取得
        Dim PrintConfig As PrinterSettings
        ' With no printer selected, GetPrinterSettings returns the system default printer, so the
        ' paper names are looked up there.
        PrintConfig = GetPrinterSettings()

        '用紙サイズオブジェクト
        Dim PaperSizeObj As PaperSize = Nothing

        '用紙を検索する
        For Each targetPaperSize As PaperSize In PrintConfig.PaperSizes
            ' After SetPrnProp2 the items in prnPaper are name strings. The first size with the
            ' same name is copied onto PrintDocument1; with no match, the paper stays as it was.
            If targetPaperSize.PaperName = CStr(prnPaper.SelectedItem) Then
                '用紙サイズオブジェクトを生成 
                PaperSizeObj = New PaperSize(targetPaperSize.PaperName, targetPaperSize.Width, targetPaperSize.Height)
                'プリントドキュメント（印刷内容）の用紙設定を変更する
                PrintDocument1.DefaultPageSettings.PaperSize = PaperSizeObj
                Exit For
            End If
        Next

        With PrintDocument1
        End With
    End Sub

    '*****************************
    '* プリンタプロパティの設定
    '*****************************
    ' 2013.9.18
    'setDM呼出時に一度実行
    '
    Sub SetPrnProp2()

        '-------------------
        'プリンタを特定
        '-------------------
        Dim sb As StringBuilder = New StringBuilder(256)
        Dim Cap As Integer = sb.Capacity
        Dim strPrinter1 As String
        strPrinter1 = String.Empty

        'コンボボックスのスタイル設定
        With prnName
            ' DropDownList limits the choice to the installed printers listed below.
            .DropDownStyle = ComboBoxStyle.DropDownList
            'PrinterSettings.InstalledPrinters()でインストールされているプリンタを全て取得する
            'コンボボックスに項目を設定する
            .Items.Clear()
            For Each lp As String In PrinterSettings.InstalledPrinters
                .Items.Add(lp)
            Next
        End With

        Dim PrinterConfig As PrinterSettings
        ' Right after the refill, prnName has no selection, so this returns the default printer
        ' and the paper list shows that printer's sizes.
        PrinterConfig = GetPrinterSettings()

        '-------------------
        '用紙を設定する
        '-------------------
        With prnPaper
            'ComboBox.Enabledがtrueの場合のみSelectedItemが変化する
            .Enabled = False
            'コンボボックスに項目を設定する
            .Items.Clear()

            For Each T As PaperSize In PrinterConfig.PaperSizes
                .Items.Add(T.PaperName)
            Next
            .Enabled = True
        End With

        ' Landscape is set here once; PrintOut sets the orientation again for each job.
        PrintDocument1.DefaultPageSettings.Landscape = True

    End Sub

    ' PrinterSettingsオブジェクトを生成
    Private Function GetPrinterSettings() As PrinterSettings
        ' A new PrinterSettings starts on the system default printer, and a selected name in
        ' prnName replaces it.
        GetPrinterSettings = New PrinterSettings
        If prnName.SelectedIndex >= 0 Then GetPrinterSettings.PrinterName = CStr(prnName.SelectedItem)
    End Function


    ' 用紙サイズのコンボボックスを設定
    Private Sub SetPaperSizes()
        'PrinterSettingsオブジェクトを生成
        Dim PrinterConfig As PrinterSettings
        PrinterConfig = GetPrinterSettings()

        With prnPaper
            'コンボボックスに項目を設定する
            .Items.Clear()
            .DropDownStyle = ComboBoxStyle.DropDownList

            ' Selecting index 0 afterwards throws if the printer reports no paper sizes.
            For Each T As PaperSize In PrinterConfig.PaperSizes
                .Items.Add(T.PaperName)
            Next
            '項目を選択する
            .SelectedIndex = 0
        End With
    End Sub


    Private Sub AddNamePos_Scroll(sender As Object, e As ScrollEventArgs) Handles AddNamePos.Scroll

        ' DrawImage reads AddNamePos.Value directly, so the preview follows the slider before the
        ' value is stored.
        DrawImage(True, 前回来店日.Checked)
        My.Settings.DM_AddNamaePos = AddNamePos.Value
        My.Settings.Save()    '20151028

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        My.Settings.Save()
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PrintPreviewDialog1_Load(sender As Object, e As EventArgs) Handles PrintPreviewDialog1.Load


    End Sub

    Private Sub P_Dialog_Click(sender As Object, e As EventArgs) Handles P_Dialog.Click
        PrintDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Two handlers share this event, and the other one does nothing.
    ''' </summary>
    Private Sub PrnName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles prnName.SelectedIndexChanged

        My.Settings.DM_prn_Name = prnName.Text
        My.Settings.Save()    '20151028
    End Sub

    ''' <summary>
    ''' Saves the checkbox state, then redraws with or without the last-visit line.
    ''' </summary>
    Private Sub 前回来店日_CheckedChanged(sender As Object, e As EventArgs) Handles 前回来店日.CheckedChanged

        My.Settings.DM_SpanView = 前回来店日.Checked
        My.Settings.Save()
        DrawImage(True, 前回来店日.Checked)

    End Sub

    ''' <summary>
    ''' Checks each removable drive for a licence and stops at the first one that passes.
    ''' </summary>
    Private Sub SrchUsbDrive()

        Dim dv As IO.DriveInfo() = System.IO.DriveInfo.GetDrives()

        For Each d As IO.DriveInfo In dv

            Dim myDrive As New System.IO.DriveInfo(d.Name)
            Dim err As Boolean = False
            'myDriveがUSBメモリか調べる
            If (myDrive.DriveType = IO.DriveType.Removable) Then
                ' chkLicence sets err to True on a match, which ends the search.
                chkLicence(d.Name, err)
                If err Then
                    Exit Sub
                End If


            End If

        Next

    End Sub

    ''' <summary>
    ''' Reads the drive's volume serial number through WMI and the first line of License.dat in the
    ''' drive's root as Shift JIS. It decrypts that line with DecryptString and M_設定.pswd, and if
    ''' the result equals the serial, sets Hit to True and clears カルテ.Licence. A failed query, a
    ''' missing or empty file, or a decryption error leaves Hit unchanged.
    ''' </summary>
    Private Sub chkLicence(DriveLetter As String, ByRef Hit As Boolean)

        ' ライセンスキー USB読込
        Dim m_mos As New ManagementObjectSearcher
        Dim mc As ManagementObjectCollection
        Dim classObj As ManagementObject
        Dim VolumeSerialNumber As String


        ' Drive names such as "E:\" are cut to "E:", the form that Win32_LogicalDisk uses for
        ' DeviceID.
        DriveLetter = DriveLetter.Substring(0, 2)

        m_mos.Query.QueryString = _
         "select * from Win32_LogicalDisk where DeviceID=""" & DriveLetter & """ "


        Try

            mc = m_mos.Get()

        Catch ex As Exception
            Exit Sub
        End Try


        For Each classObj In mc
            ' Disks that report no serial number are skipped.
            If IsNothing(classObj.Properties("VolumeSerialNumber").Value) Then
            Else
                VolumeSerialNumber = CStr(classObj.Properties("VolumeSerialNumber").Value).ToString

                ' ボリュームシリアル番号を暗号化する
                Dim shPswd As String = EncryptString(VolumeSerialNumber, M_設定.pswd)
                'USBライセンスの読込 2013.7.20
                'ファイルパス
                Dim FilePath As String = DriveLetter & "\License.dat"
                '*****************************************
                'ファイルの読み込み
                Try    ' 2012.12.30 Try...Catchを追加


                    '読み込むファイルのエンコーディングを指定する
                    'ここでは、Shift JIS
                    Dim Sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")

                    'ファイルを開く
                    'System.IO.File.ReadAllLinesを使用する
                    Dim era2() As String = System.IO.File.ReadAllLines(FilePath, Sjis)

                    shPswd = era2(0)
                    Dim dPswd As String
                    '復号化する
                    dPswd = DecryptString(shPswd, M_設定.pswd)
                    My.Application.DoEvents()

                    ' The comparison is exact, including case.
                    If dPswd = VolumeSerialNumber Then
                        Hit = True

                        カルテ.Licence.Text = ""
                        Exit Sub

                    End If
                Catch ex As Exception
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Cancel leaves font and colour untouched; any other result stores both and redraws.
    ''' </summary>
    Private Sub RitenFont_Click(sender As Object, e As EventArgs) Handles RitenFont.Click

        Dim FDlg As New FontDialog

        FDlg.Font = My.Settings.Font_Raiten

        Try
            If FDlg.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                'ユーザーが選択したフォントオブジェクトを取得する 
                RaitenSpan.Font = FDlg.Font
                RaitenSpan.ForeColor = FDlg.Color
                ' Font_Raiten supplies the family and style used by DrawImage and PrintPage, while
                ' the size there comes from RaitenSpan.Font.
                My.Settings.Font_Raiten = FDlg.Font
                My.Settings.DM_Raiten_Col = FDlg.Color
                DrawImage(True, 前回来店日.Checked)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Zip_TextChanged(sender As Object, e As EventArgs) Handles Zip.TextChanged

    End Sub

    Private Sub Zip_Click(sender As Object, e As EventArgs) Handles Zip.Click

    End Sub

    Private Sub PrnName_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles prnName.SelectedIndexChanged

    End Sub

    Private Sub PrnPaper_SelectedIndexChanged(sender As Object, e As EventArgs) Handles prnPaper.SelectedIndexChanged

        My.Settings.DM_prn_Paper = prnPaper.Text
        SetPrinterAndPaperSize()    '用紙サイズ設定
        ' Each paper choice is stored, applied to PrintDocument1 and saved at once.
        My.Settings.Save()

    End Sub

    Private Sub PrnName_TextChanged(sender As Object, e As EventArgs) Handles prnName.TextChanged

    End Sub

    Private Sub PrnPaper_TextChanged(sender As Object, e As EventArgs) Handles prnPaper.TextChanged

    End Sub

    Private Sub ZipFont_Click(sender As Object, e As EventArgs) Handles ZipFont.Click
        Dim FDlg As New FontDialog()

        FDlg.Font = My.Settings.DM_Zip_Font

        Try
            If FDlg.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                'ユーザーが選択したフォントオブジェクトを取得する 
                RaitenSpan.Font = FDlg.Font
                RaitenSpan.ForeColor = FDlg.Color
                ' The zip font applies to all seven digits in both preview and print; the dialog's
                ' font and colour are also put on RaitenSpan.
                My.Settings.DM_Zip_Font = FDlg.Font
                My.Settings.DM_Zip_Col = FDlg.Color
                DrawImage(True, 前回来店日.Checked)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NamaeFont_Click(sender As Object, e As EventArgs) Handles NamaeFont.Click
        Dim FDlg As New FontDialog

        FDlg.Font = My.Settings.Font_Name

        Try
            If FDlg.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                'ユーザーが選択したフォントオブジェクトを取得する 
                RaitenSpan.Font = FDlg.Font
                RaitenSpan.ForeColor = FDlg.Color
                ' Font_Name sets the starting size for the name, which DrawImage and PrintPage may
                ' shrink to fit PD_Width.
                My.Settings.Font_Name = FDlg.Font
                My.Settings.DM_Namae_Col = FDlg.Color
                DrawImage(True, 前回来店日.Checked)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AddFont_Click(sender As Object, e As EventArgs) Handles AddFont.Click
        Dim FDlg As New FontDialog

        FDlg.Font = My.Settings.Font_ADD

        Try
            If FDlg.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                'ユーザーが選択したフォントオブジェクトを取得する 
                RaitenSpan.Font = FDlg.Font
                RaitenSpan.ForeColor = FDlg.Color
                ' Font_ADD is the address font, and its size is where the wrap loop starts
                ' shrinking from.
                My.Settings.Font_ADD = FDlg.Font
                My.Settings.DM_Add_Col = FDlg.Color
                DrawImage(True, 前回来店日.Checked)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' KeyPress is raised before the typed character reaches Text, so the stored margin is the text
    ''' from before this key: typing 1 then 2 stores "" then "1". The other three margin handlers
    ''' work the same way.
    ''' </summary>
    Private Sub M_Top_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M_Top.KeyPress
        My.Settings.Card_M_Top = M_Top.Text
        My.Settings.Save()
    End Sub

    Private Sub M_Top_TextChanged(sender As Object, e As EventArgs) Handles M_Top.TextChanged

    End Sub

    Private Sub M_Left_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M_Left.KeyPress
        My.Settings.Card_M_Left = M_Left.Text
        My.Settings.Save()
    End Sub

    Private Sub M_Left_TextChanged(sender As Object, e As EventArgs) Handles M_Left.TextChanged

    End Sub

    Private Sub M_Right_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M_Right.KeyPress
        My.Settings.Card_M_Right = M_Right.Text
        My.Settings.Save()
    End Sub

    Private Sub M_Right_TextChanged(sender As Object, e As EventArgs) Handles M_Right.TextChanged

    End Sub

    Private Sub M_Buttom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles M_Buttom.KeyPress
        My.Settings.Card_M_Buttom = M_Buttom.Text
        My.Settings.Save()
    End Sub

    Private Sub M_Buttom_TextChanged(sender As Object, e As EventArgs) Handles M_Buttom.TextChanged

    End Sub

    Private Sub DMPrtOut_Click(sender As Object, e As EventArgs) Handles DMPrtOut.Click
        手動発行()
    End Sub

    ''' <summary>
    ''' Hides and disposes the form, so it must be created again before it can be shown.
    ''' </summary>
    Private Sub 中止_Click(sender As Object, e As EventArgs) Handles 中止.Click
        Me.Hide()
        MyBase.Dispose()
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

End Class
