''' <summary>
''' Colour-visit panel with six side-by-side columns. Column 1 is the latest visit and the only one
''' that can be edited, deleted or given photos. Columns 2 to 6 are filled when the chart is shown
''' and again when the history view is opened.
''' </summary>
Public Class Dataカラー
    ''' <summary>
    ''' Caption labels, one array per row of the visit layout, each indexed by column 1 to 6 and
    ''' filled once in Load with text chosen from My.Settings.Language; the matching value labels
    ''' are the C-prefixed and bare-named arrays below.
    ''' </summary>
    Public Shared lbl_日付() As Label

    ''' <summary>
    ''' Caption for the visit-interval cell; its value label is C間隔, placed right of it on the same
    ''' row at y 26.
    ''' </summary>
    Public Shared lbl_来店間隔() As Label

    ''' <summary>
    ''' Caption for the style row; Load makes it 38 pixels tall so it also spans the register row at
    ''' y 84 beneath the style value.
    ''' </summary>
    Public Shared lbl_スタイル() As Label
    ''' <summary>
    ''' Caption shown beside S項目 on the register row; its text is reused for the G項目1 and G項目2
    ''' captions further down.
    ''' </summary>
    Public Shared lbl_S項目() As Label
    ''' <summary>
    ''' Caption shown beside S金額; its text is reused for the 金額1 and 金額2 captions.
    ''' </summary>
    Public Shared lbl_S金額() As Label
    Public Shared lbl_担当1() As Label
    Public Shared lbl_担当2() As Label
    Public Shared lbl_style() As Label
    ''' <summary>
    ''' lbl_技術1 heads the first technique row at y 103 and lbl_技術2 the second at y 258; Load gives
    ''' both the same text.
    ''' </summary>
    Public Shared lbl_技術1() As Label
    Public Shared lbl_技術2() As Label
    ''' <summary>
    ''' Medicine captions; Load numbers them by appending 1 to 8 to one translated word, with rows 1
    ''' to 4 above the first time row and rows 5 to 8 below the second technique row.
    ''' </summary>
    Public Shared lbl_薬液1() As Label
    Public Shared lbl_薬液2() As Label
    Public Shared lbl_薬液3() As Label
    Public Shared lbl_薬液4() As Label
    Public Shared lbl_薬液5() As Label
    Public Shared lbl_薬液6() As Label
    Public Shared lbl_薬液7() As Label
    Public Shared lbl_薬液8() As Label
    ''' <summary>
    ''' Unit captions drawn at the right end of each medicine row, all set to the same unit text
    ''' chosen by language.
    ''' </summary>
    Public Shared lbl_薬液量1() As Label
    Public Shared lbl_薬液量2() As Label
    Public Shared lbl_薬液量3() As Label
    Public Shared lbl_薬液量4() As Label
    Public Shared lbl_薬液量5() As Label
    Public Shared lbl_薬液量6() As Label
    Public Shared lbl_薬液量7() As Label
    Public Shared lbl_薬液量8() As Label
    Public Shared lbl_施術1() As Label
    Public Shared lbl_施術2() As Label
    Public Shared lbl_施術3() As Label
    Public Shared lbl_施術4() As Label
    ''' <summary>
    ''' lbl_タイム1 and lbl_タイム2 are 40-pixel-tall captions for the two time blocks at y 217 and y 372.
    ''' </summary>
    Public Shared lbl_タイム1() As Label
    Public Shared lbl_タイム2() As Label
    Public Shared lbl_メモ() As Label
    ''' <summary>
    ''' Captions for the two extra register lines; Load copies their text from lbl_S金額 and lbl_S項目
    ''' instead of translating again.
    ''' </summary>
    Public Shared lbl_金額1() As Label
    Public Shared lbl_G項目1() As Label
    Public Shared lbl_金額2() As Label
    Public Shared lbl_G項目2() As Label

    ''' <summary>
    ''' Value labels for each column's visit data; Load creates them with empty text, and the other
    ''' handlers read column 1 from them.
    ''' </summary>
    Public Shared C日付() As Label
    ''' <summary>
    ''' Holds the interval value shown beside the date; 修正_Click does not copy it into inpカラー.
    ''' </summary>
    Public Shared C間隔() As Label

    ''' <summary>
    ''' Staff value label, 221 pixels wide from x 46 so its right edge lines up with the other
    ''' full-width rows at x 267.
    ''' </summary>
    Public Shared C担当1() As Label
    Public Shared C担当2() As Label
    Public Shared スタイル() As Label
    Public Shared C技術1() As Label
    Public Shared C技術2() As Label
    ''' <summary>
    ''' Medicine name cells, 176 pixels wide so they end at x 222 where the quantity cells C薬液量
    ''' begin.
    ''' </summary>
    Public Shared C薬液1() As Label
    Public Shared C薬液2() As Label
    Public Shared C薬液3() As Label
    Public Shared C薬液4() As Label
    Public Shared C薬液5() As Label
    Public Shared C薬液6() As Label
    Public Shared C薬液7() As Label
    Public Shared C薬液8() As Label
    ''' <summary>
    ''' Medicine quantity cells, 26 pixels wide from x 222, followed by the unit caption at x 248.
    ''' </summary>
    Public Shared C薬液量1() As Label
    Public Shared C薬液量2() As Label
    Public Shared C薬液量3() As Label
    Public Shared C薬液量4() As Label
    Public Shared C薬液量5() As Label
    Public Shared C薬液量6() As Label
    Public Shared C薬液量7() As Label
    Public Shared C薬液量8() As Label
    Public Shared 施術1() As Label
    Public Shared 施術2() As Label
    Public Shared 施術3() As Label
    Public Shared 施術4() As Label
    ''' <summary>
    ''' Time text blocks, 40 pixels tall and without TextAlign set, unlike most other value labels
    ''' which are centred.
    ''' </summary>
    Public Shared タイム1() As Label
    Public Shared タイム2() As Label
    ''' <summary>
    ''' Memo value label, 90 pixels tall, the lowest row of each column.
    ''' </summary>
    Public Shared メモ() As Label

    ''' <summary>
    ''' Main register line: S項目 holds the item and S金額 the amount, sharing the row at y 84 under the
    ''' style value.
    ''' </summary>
    Public Shared S金額() As Label
    Public Shared S項目() As Label
    ''' <summary>
    ''' Second and third register lines: 金額1 and G項目1 sit on the row at y 122, 金額2 and G項目2 on the
    ''' row at y 277.
    ''' </summary>
    Public Shared 金額1() As Label
    Public Shared G項目1() As Label
    Public Shared 金額2() As Label
    Public Shared G項目2() As Label

    ''' <summary>
    ''' Six picture slots per column: the array index is the column and the array name gives the
    ''' slot, so PB3(2) is slot 3 of column 2 and is named "PB32" by Load.
    ''' </summary>
    Public Shared PB1() As PictureBox
    Public Shared PB2() As PictureBox
    Public Shared PB3() As PictureBox
    Public Shared PB4() As PictureBox
    Public Shared PB5() As PictureBox
    Public Shared PB6() As PictureBox
    ''' <summary>
    ''' Five-pixel strips placed just under the matching PB slots; a click on a picture colours the
    ''' strip under it blue to mark the selection.
    ''' </summary>
    Public Shared UL1() As PictureBox
    Public Shared UL2() As PictureBox
    Public Shared UL3() As PictureBox
    Public Shared UL4() As PictureBox
    Public Shared UL5() As PictureBox
    Public Shared UL6() As PictureBox

    ''' <summary>
    ''' A click on the panel itself returns it to the narrow column-1 view with the edit buttons
    ''' visible, without reloading any data.
    ''' </summary>
    Private Sub Dataカラー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        SameAs.Visible = True
        Syuusei.Visible = True
        DeleteOne.Visible = True
        Kinyuu.Visible = True

        ' The panel is stacked below DataJpg and Dataメモ and placed to the right of Data顧客 and
        ' Dataパーマ, so it follows their current sizes.
        Top = DataJpg.Height + Dataメモ.Height
        Left = Data顧客.Width + Dataパーマ.Width
        ' Width 275 shows only column 1: column 1 pictures reach x 272 while column 2 starts at x
        ' 293 (3 + 290), so columns 2 to 6 lie outside the visible area.
        Width = 275
        ' History.Text doubles as the state flag read by 履歴_Click and the PB click handlers: "1-5"
        ' means narrow, "<<" means widened.
        History.Text = "1-5"

    End Sub

    ''' <summary>
    ''' Builds every column's labels, pictures and underline strips in code, adds them to the form,
    ''' and then enables drag and drop on the column 1 pictures; the arrays must exist before any
    ''' other handler here indexes them.
    ''' </summary>
    Private Sub Dataカラー_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        ' ReDim with upper bound 6 gives indices 0 to 6; the loop fills only 1 to 6 so the index
        ' equals the column number and slot 0 stays Nothing.
        ReDim lbl_日付(6), lbl_来店間隔(6), lbl_スタイル(6), lbl_担当1(6), lbl_担当2(6), lbl_技術1(6), lbl_技術2(6),
                  lbl_薬液1(6), lbl_薬液2(6), lbl_薬液3(6), lbl_薬液4(6), lbl_薬液5(6), lbl_薬液6(6), lbl_薬液7(6), lbl_薬液8(6),
                  lbl_薬液量1(6), lbl_薬液量2(6), lbl_薬液量3(6), lbl_薬液量4(6), lbl_薬液量5(6), lbl_薬液量6(6), lbl_薬液量7(6), lbl_薬液量8(6),
                    lbl_タイム1(6), lbl_タイム2(6), lbl_メモ(6), lbl_S金額(6), lbl_金額1(6), lbl_金額2(6), lbl_S項目(6), lbl_G項目1(6), lbl_G項目2(6)

        ReDim C日付(6), C間隔(6), C担当1(6), C担当2(6), スタイル(6), C技術1(6), C技術2(6),
                  C薬液1(6), C薬液2(6), C薬液3(6), C薬液4(6), C薬液5(6), C薬液6(6), C薬液7(6), C薬液8(6),
                  C薬液量1(6), C薬液量2(6), C薬液量3(6), C薬液量4(6), C薬液量5(6), C薬液量6(6), C薬液量7(6), C薬液量8(6),
                  タイム1(6), タイム2(6), メモ(6), S金額(6), 金額1(6), 金額2(6), S項目(6), G項目1(6), G項目2(6)

        ' The picture and strip arrays use the same 0 to 6 bounds, which is why the click and drop
        ' handlers search from index 1.
        ReDim PB1(6), PB2(6), PB3(6), PB4(6), PB5(6), PB6(6),
            UL1(6), UL2(6), UL3(6), UL4(6), UL5(6), UL6(6)


        ' Layout is suspended while about 500 controls are created, and the form is shown at once
        ' so the DoEvents calls inside the loop can repaint it during the build.
        Me.SuspendLayout()
        Call Me.Show()

        ' Each pass builds one complete column; everything is offset by 290 * (i - 1), so for
        ' column 3 the offset is 580 and the date caption lands at x 583.
        For i = 1 To 6
            lbl_日付(i) = New Label
            lbl_日付(i).Name = "lbl_日付" & i.ToString
            lbl_日付(i).Size = New System.Drawing.Size(43, 19)
            ' Row y values step by 19, the standard label height: date 26, staff 45, style 64,
            ' register 84, technique 103, and so on down the column.
            lbl_日付(i).Location = New Point(3 + 290 * (i - 1), 26)
            lbl_日付(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_日付(i).BorderStyle = BorderStyle.Fixed3D
            lbl_日付(i).ForeColor = Color.DarkBlue
            ' Mess is assigned only when the language setting matches one of the six cases; any
            ' other value leaves Mess holding whatever text it held before this Select.
            Select Case My.Settings.Language
                Case "English" : Mess = "Date"
                Case "中国" : Mess = "日期"
                Case "한국어" : Mess = "일자"
                Case "Deutsch" : Mess = "Datum"
                Case "français" : Mess = "Date"
                Case "日本語" : Mess = "日　付"
            End Select
            ' The caption is assigned after the Select because Mess is shared by all captions and
            ' is overwritten by the next Select.
            lbl_日付(i).Text = Mess
            C日付(i) = New Label
            C日付(i).Name = "C日付" & i.ToString
            C日付(i).Size = New System.Drawing.Size(122, 19)
            ' The value cell begins at x 46, right where the 43-pixel caption starting at x 3
            ' ends.
            C日付(i).Location = New Point(46 + 290 * (i - 1), 26)
            C日付(i).TextAlign = ContentAlignment.MiddleCenter
            C日付(i).BorderStyle = BorderStyle.Fixed3D
            C日付(i).ForeColor = Color.Black
            C日付(i).Text = ""

            lbl_来店間隔(i) = New Label
            lbl_来店間隔(i).Name = "lbl_来店間隔" & i.ToString
            lbl_来店間隔(i).Size = New System.Drawing.Size(55, 19)
            ' The interval caption starts at x 168, the right edge of the 122-pixel date cell that
            ' begins at x 46.
            lbl_来店間隔(i).Location = New Point(168 + 290 * (i - 1), 26)
            lbl_来店間隔(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_来店間隔(i).BorderStyle = BorderStyle.Fixed3D
            lbl_来店間隔(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English" : Mess = "interval"
                Case "中国" : Mess = "来店间隔"
                Case "한국어" : Mess = "내점간격"
                Case "Deutsch" : Mess = "Tage"
                Case "français" : Mess = "Jour"
                Case "日本語" : Mess = "来店間隔"
            End Select
            lbl_来店間隔(i).Text = Mess
            C間隔(i) = New Label
            C間隔(i).Name = "C間隔" & i.ToString
            C間隔(i).Size = New System.Drawing.Size(44, 19)
            ' 223 + 44 = 267, the common right edge that every full-width row in a column ends on.
            C間隔(i).Location = New Point(223 + 290 * (i - 1), 26)
            C間隔(i).BorderStyle = BorderStyle.Fixed3D
            C間隔(i).TextAlign = ContentAlignment.MiddleCenter
            C間隔(i).ForeColor = Color.Black
            C間隔(i).Text = ""


            lbl_担当1(i) = New Label
            lbl_担当1(i).Name = "lbl_担当1" & i.ToString
            lbl_担当1(i).Size = New System.Drawing.Size(43, 19)
            ' The staff row sits at y 45, directly under the date row (26 + 19).
            lbl_担当1(i).Location = New Point(3 + 290 * (i - 1), 45)
            lbl_担当1(i).BorderStyle = BorderStyle.Fixed3D
            lbl_担当1(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_担当1(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English" : Mess = "Charge"
                Case "中国" : Mess = "负责人"
                Case "한국어" : Mess = "담당자"
                Case "Deutsch" : Mess = "Anklage"
                Case "français" : Mess = "Charge"
                Case "日本語" : Mess = "担当者"
            End Select
            lbl_担当1(i).Text = Mess

            C担当1(i) = New Label
            C担当1(i).Name = "C担当1" & i.ToString
            ' 46 + 221 = 267, so this cell spans the full value width of the column.
            C担当1(i).Size = New System.Drawing.Size(221, 19)
            C担当1(i).Location = New Point(46 + 290 * (i - 1), 45)
            C担当1(i).BorderStyle = BorderStyle.Fixed3D
            C担当1(i).TextAlign = ContentAlignment.MiddleCenter
            C担当1(i).ForeColor = Color.Black
            C担当1(i).Text = ""

            lbl_スタイル(i) = New Label
            lbl_スタイル(i).Name = "lbl_スタイル" & i.ToString
            ' Height 38 equals two rows, so this caption covers both the style value at y 64 and
            ' the register row at y 84 beneath it.
            lbl_スタイル(i).Size = New System.Drawing.Size(43, 38)
            lbl_スタイル(i).Location = New Point(3 + 290 * (i - 1), 64)
            lbl_スタイル(i).BorderStyle = BorderStyle.Fixed3D
            lbl_スタイル(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_スタイル(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English" : Mess = "Hairstyle"
                Case "中国" : Mess = "发型"
                Case "한국어" : Mess = "머리 모양"
                Case "Deutsch" : Mess = "Frisur"
                Case "français" : Mess = "Coiffure"
                Case "日本語" : Mess = "スタイル"
            End Select
            lbl_スタイル(i).Text = Mess

            スタイル(i) = New Label
            スタイル(i).Name = "スタイル" & i.ToString
            スタイル(i).Size = New System.Drawing.Size(221, 19)
            スタイル(i).Location = New Point(46 + 290 * (i - 1), 64)
            スタイル(i).BorderStyle = BorderStyle.Fixed3D
            スタイル(i).TextAlign = ContentAlignment.MiddleCenter
            スタイル(i).ForeColor = Color.Black
            スタイル(i).Text = ""

            ' The register row has no caption in the left margin; its small caption starts at x
            ' 46, inside the area covered by the tall style caption.
            lbl_S項目(i) = New Label
            ' The control name is built from a different word than the array name, so a lookup by
            ' Name has to use "lbl_Sレジ" plus the column number.
            lbl_S項目(i).Name = "lbl_Sレジ" & i.ToString
            lbl_S項目(i).Size = New System.Drawing.Size(26, 19)
            lbl_S項目(i).Location = New Point(46 + 290 * (i - 1), 84)
            lbl_S項目(i).BorderStyle = BorderStyle.Fixed3D
            lbl_S項目(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_S項目(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English" : Mess = "Item"
                Case "中国" : Mess = "项目"
                Case "한국어" : Mess = "항목"
                Case "Deutsch" : Mess = "Artikel"
                Case "français" : Mess = "Article"
                Case "日本語" : Mess = "レジ"
            End Select
            lbl_S項目(i).Text = Mess

            ' This caption for the third register line is created here because Mess still holds
            ' the register caption text; moving it below the next Select would give it the amount
            ' caption instead.
            lbl_G項目2(i) = New Label
            lbl_G項目2(i).Name = "lbl_レジ2" & i.ToString
            lbl_G項目2(i).Size = New System.Drawing.Size(26, 19)
            ' Row 277 lies just under the second technique row at y 258, far below the first
            ' register line at y 84.
            lbl_G項目2(i).Location = New Point(46 + 290 * (i - 1), 277)
            lbl_G項目2(i).BorderStyle = BorderStyle.Fixed3D
            lbl_G項目2(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_G項目2(i).ForeColor = Color.DarkBlue
            ' No Select here: the text is the register caption set just above.
            lbl_G項目2(i).Text = Mess

            S項目(i) = New Label
            S項目(i).Name = "Sレジ" & i.ToString
            S項目(i).Size = New System.Drawing.Size(123, 19)
            S項目(i).Location = New Point(72 + 290 * (i - 1), 84)
            S項目(i).BorderStyle = BorderStyle.Fixed3D
            S項目(i).TextAlign = ContentAlignment.MiddleCenter
            S項目(i).ForeColor = Color.Black
            S項目(i).Text = ""

            ' The amount caption starts at x 191 and the amount value at x 222, so amount cells
            ' line up with the medicine quantity cells below.
            lbl_S金額(i) = New Label
            lbl_S金額(i).Name = "lbl_S金額" & i.ToString
            lbl_S金額(i).Size = New System.Drawing.Size(31, 19)
            lbl_S金額(i).Location = New Point(191 + 290 * (i - 1), 84)
            lbl_S金額(i).BorderStyle = BorderStyle.Fixed3D
            lbl_S金額(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_S金額(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English" : Mess = "Money"
                Case "中国" : Mess = "金额"
                Case "한국어" : Mess = "금액"
                Case "Deutsch" : Mess = "Geldes"
                Case "français" : Mess = "argent"
                Case "日本語" : Mess = "金額"
            End Select
            lbl_S金額(i).Text = Mess

            S金額(i) = New Label
            S金額(i).Name = "S金額" & i.ToString
            ' 222 + 45 = 267, keeping the amount on the common right edge.
            S金額(i).Size = New System.Drawing.Size(45, 19)
            S金額(i).Location = New Point(222 + 290 * (i - 1), 84)
            S金額(i).TextAlign = ContentAlignment.MiddleCenter
            S金額(i).BorderStyle = BorderStyle.Fixed3D
            S金額(i).ForeColor = Color.Black
            S金額(i).Text = ""

            lbl_技術1(i) = New Label
            lbl_技術1(i).Name = "lbl_技術1" & i.ToString
            ' Another two-row caption: it spans y 103 to 141, covering the first technique value
            ' and the second register line at y 122.
            lbl_技術1(i).Size = New System.Drawing.Size(43, 38)
            lbl_技術1(i).Location = New Point(3 + 290 * (i - 1), 103)
            lbl_技術1(i).BorderStyle = BorderStyle.Fixed3D
            lbl_技術1(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_技術1(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English" : Mess = "Tech."
                Case "中国" : Mess = "技术"
                Case "한국어" : Mess = "기술"
                Case "Deutsch" : Mess = "Tech."
                Case "français" : Mess = "Tech."
                Case "日本語" : Mess = "技　術"
            End Select
            lbl_技術1(i).Text = Mess
            ' lbl_技術2 is created right after lbl_技術1 while Mess still holds the technique text; it
            ' heads the second technique block at y 258.
            lbl_技術2(i) = New Label
            lbl_技術2(i).Name = "lbl_技術2" & i.ToString
            lbl_技術2(i).Size = New System.Drawing.Size(43, 38)
            lbl_技術2(i).Location = New Point(3 + 290 * (i - 1), 258)
            lbl_技術2(i).BorderStyle = BorderStyle.Fixed3D
            lbl_技術2(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_技術2(i).ForeColor = Color.DarkBlue
            lbl_技術2(i).Text = Mess

            C技術1(i) = New Label
            C技術1(i).Name = "C技術1" & i.ToString
            C技術1(i).Size = New System.Drawing.Size(221, 19)
            C技術1(i).Location = New Point(46 + 290 * (i - 1), 103)
            C技術1(i).BorderStyle = BorderStyle.Fixed3D
            C技術1(i).TextAlign = ContentAlignment.MiddleCenter
            C技術1(i).ForeColor = Color.Black
            C技術1(i).Text = ""

            ' The second register line has the same x positions as the first one at y 84, one row
            ' under the first technique value.
            lbl_G項目1(i) = New Label
            lbl_G項目1(i).Name = "lbl_レジ1" & i.ToString
            lbl_G項目1(i).Size = New System.Drawing.Size(26, 19)
            lbl_G項目1(i).Location = New Point(46 + 290 * (i - 1), 122)
            lbl_G項目1(i).BorderStyle = BorderStyle.Fixed3D
            lbl_G項目1(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_G項目1(i).ForeColor = Color.DarkBlue
            ' The caption copies the text of lbl_S項目 for the same column, which Load has already
            ' set earlier in this pass; the copy depends on that order.
            lbl_G項目1(i).Text = lbl_S項目(i).Text

            G項目1(i) = New Label
            G項目1(i).Name = "レジ1" & i.ToString
            G項目1(i).Size = New System.Drawing.Size(123, 19)
            G項目1(i).Location = New Point(72 + 290 * (i - 1), 122)
            G項目1(i).BorderStyle = BorderStyle.Fixed3D
            G項目1(i).TextAlign = ContentAlignment.MiddleCenter
            G項目1(i).ForeColor = Color.Black
            G項目1(i).Text = ""

            lbl_金額1(i) = New Label
            lbl_金額1(i).Name = "lbl_金額1" & i.ToString
            lbl_金額1(i).Size = New System.Drawing.Size(31, 19)
            lbl_金額1(i).Location = New Point(191 + 290 * (i - 1), 122)
            lbl_金額1(i).BorderStyle = BorderStyle.Fixed3D
            lbl_金額1(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_金額1(i).ForeColor = Color.DarkBlue
            ' Copies the amount caption set earlier in this pass, so all three amount captions
            ' match.
            lbl_金額1(i).Text = lbl_S金額(i).Text

            金額1(i) = New Label
            金額1(i).Name = "金額1" & i.ToString
            金額1(i).Size = New System.Drawing.Size(45, 19)
            金額1(i).Location = New Point(222 + 290 * (i - 1), 122)
            金額1(i).BorderStyle = BorderStyle.Fixed3D
            金額1(i).TextAlign = ContentAlignment.MiddleCenter
            金額1(i).ForeColor = Color.Black
            金額1(i).Text = ""

            ' Medicines 1 to 4 fill rows 141, 160, 179 and 198; medicines 5 to 8 fill 296, 315,
            ' 334 and 353, below the second technique and register rows.
            lbl_薬液1(i) = New Label
            lbl_薬液1(i).Name = "lbl_薬液1" & i.ToString
            lbl_薬液1(i).Size = New System.Drawing.Size(43, 19)
            lbl_薬液1(i).Location = New Point(3 + 290 * (i - 1), 141)
            lbl_薬液1(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液1(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液1(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English" : Mess = "Medic."
                Case "中国" : Mess = "药"
                Case "한국어" : Mess = "약"
                Case "Deutsch" : Mess = "Mediz."
                Case "français" : Mess = "Médec."
                Case "日本語" : Mess = "薬液"
            End Select
            ' One translated word plus a digit labels all eight rows; for English the first row
            ' reads "Medic.1".
            lbl_薬液1(i).Text = Mess & "1"
            lbl_薬液2(i) = New Label
            lbl_薬液2(i).Name = "lbl_薬液2" & i.ToString
            lbl_薬液2(i).Size = New System.Drawing.Size(43, 19)
            lbl_薬液2(i).Location = New Point(3 + 290 * (i - 1), 160)
            lbl_薬液2(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液2(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液2(i).ForeColor = Color.DarkBlue
            lbl_薬液2(i).Text = Mess & "2"
            lbl_薬液3(i) = New Label
            lbl_薬液3(i).Name = "lbl_薬液3" & i.ToString
            lbl_薬液3(i).Size = New System.Drawing.Size(43, 19)
            lbl_薬液3(i).Location = New Point(3 + 290 * (i - 1), 179)
            lbl_薬液3(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液3(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液3(i).ForeColor = Color.DarkBlue
            lbl_薬液3(i).Text = Mess & "3"
            lbl_薬液4(i) = New Label
            lbl_薬液4(i).Name = "lbl_薬液4" & i.ToString
            lbl_薬液4(i).Size = New System.Drawing.Size(43, 19)
            lbl_薬液4(i).Location = New Point(3 + 290 * (i - 1), 198)
            lbl_薬液4(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液4(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液4(i).ForeColor = Color.DarkBlue
            lbl_薬液4(i).Text = Mess & "4"
            lbl_薬液5(i) = New Label
            lbl_薬液5(i).Name = "lbl_薬液5" & i.ToString
            lbl_薬液5(i).Size = New System.Drawing.Size(43, 19)
            ' The second medicine block starts at y 296, one row under the third register line at
            ' y 277.
            lbl_薬液5(i).Location = New Point(3 + 290 * (i - 1), 296)
            lbl_薬液5(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液5(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液5(i).ForeColor = Color.DarkBlue
            lbl_薬液5(i).Text = Mess & "5"
            lbl_薬液6(i) = New Label
            lbl_薬液6(i).Name = "lbl_薬液6" & i.ToString
            lbl_薬液6(i).Size = New System.Drawing.Size(43, 19)
            lbl_薬液6(i).Location = New Point(3 + 290 * (i - 1), 315)
            lbl_薬液6(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液6(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液6(i).ForeColor = Color.DarkBlue
            lbl_薬液6(i).Text = Mess & "6"
            lbl_薬液7(i) = New Label
            lbl_薬液7(i).Name = "lbl_薬液7" & i.ToString
            lbl_薬液7(i).Size = New System.Drawing.Size(43, 19)
            lbl_薬液7(i).Location = New Point(3 + 290 * (i - 1), 334)
            lbl_薬液7(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液7(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液7(i).ForeColor = Color.DarkBlue
            lbl_薬液7(i).Text = Mess & "7"
            lbl_薬液8(i) = New Label
            lbl_薬液8(i).Name = "lbl_薬液8" & i.ToString
            lbl_薬液8(i).Size = New System.Drawing.Size(43, 19)
            lbl_薬液8(i).Location = New Point(3 + 290 * (i - 1), 353)
            lbl_薬液8(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液8(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液8(i).ForeColor = Color.DarkBlue
            lbl_薬液8(i).Text = Mess & "8"

            C薬液1(i) = New Label
            C薬液1(i).Name = "C薬液1" & i.ToString
            ' 46 + 176 = 222, where the quantity cell of the same row starts.
            C薬液1(i).Size = New System.Drawing.Size(176, 19)
            C薬液1(i).Location = New Point(46 + 290 * (i - 1), 141)
            C薬液1(i).BorderStyle = BorderStyle.Fixed3D
            C薬液1(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液1(i).ForeColor = Color.Black
            C薬液1(i).Text = ""

            C薬液2(i) = New Label
            C薬液2(i).Name = "C薬液2" & i.ToString
            C薬液2(i).Size = New System.Drawing.Size(176, 19)
            C薬液2(i).Location = New Point(46 + 290 * (i - 1), 160)
            C薬液2(i).BorderStyle = BorderStyle.Fixed3D
            C薬液2(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液2(i).ForeColor = Color.Black
            C薬液2(i).Text = ""

            C薬液3(i) = New Label
            C薬液3(i).Name = "C薬液3" & i.ToString
            C薬液3(i).Size = New System.Drawing.Size(176, 19)
            C薬液3(i).Location = New Point(46 + 290 * (i - 1), 179)
            C薬液3(i).BorderStyle = BorderStyle.Fixed3D
            C薬液3(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液3(i).ForeColor = Color.Black
            C薬液3(i).Text = ""

            C薬液4(i) = New Label
            C薬液4(i).Name = "C薬液4" & i.ToString
            C薬液4(i).Size = New System.Drawing.Size(176, 19)
            C薬液4(i).Location = New Point(46 + 290 * (i - 1), 198)
            C薬液4(i).BorderStyle = BorderStyle.Fixed3D
            C薬液4(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液4(i).ForeColor = Color.Black
            C薬液4(i).Text = ""

            C薬液5(i) = New Label
            C薬液5(i).Name = "C薬液5" & i.ToString
            C薬液5(i).Size = New System.Drawing.Size(176, 19)
            C薬液5(i).Location = New Point(46 + 290 * (i - 1), 296)
            C薬液5(i).BorderStyle = BorderStyle.Fixed3D
            C薬液5(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液5(i).ForeColor = Color.Black
            C薬液5(i).Text = ""

            C薬液6(i) = New Label
            C薬液6(i).Name = "C薬液6" & i.ToString
            C薬液6(i).Size = New System.Drawing.Size(176, 19)
            C薬液6(i).Location = New Point(46 + 290 * (i - 1), 315)
            C薬液6(i).BorderStyle = BorderStyle.Fixed3D
            C薬液6(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液6(i).ForeColor = Color.Black
            C薬液6(i).Text = ""

            C薬液7(i) = New Label
            C薬液7(i).Name = "C薬液7" & i.ToString
            C薬液7(i).Size = New System.Drawing.Size(176, 19)
            C薬液7(i).Location = New Point(46 + 290 * (i - 1), 334)
            C薬液7(i).BorderStyle = BorderStyle.Fixed3D
            C薬液7(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液7(i).ForeColor = Color.Black
            C薬液7(i).Text = ""

            C薬液8(i) = New Label
            C薬液8(i).Name = "C薬液8" & i.ToString
            C薬液8(i).Size = New System.Drawing.Size(176, 19)
            C薬液8(i).Location = New Point(46 + 290 * (i - 1), 353)
            C薬液8(i).BorderStyle = BorderStyle.Fixed3D
            C薬液8(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液8(i).ForeColor = Color.Black
            C薬液8(i).Text = ""

            ' Quantity cells span x 222 to 248 and leave room for the 19-pixel unit caption that
            ' follows.
            C薬液量1(i) = New Label
            C薬液量1(i).Name = "C薬液量1" & i.ToString
            C薬液量1(i).Size = New System.Drawing.Size(26, 19)
            C薬液量1(i).Location = New Point(222 + 290 * (i - 1), 141)
            C薬液量1(i).BorderStyle = BorderStyle.Fixed3D
            C薬液量1(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液量1(i).ForeColor = Color.Black
            C薬液量1(i).Text = ""

            C薬液量2(i) = New Label
            C薬液量2(i).Name = "C薬液量2" & i.ToString
            C薬液量2(i).Size = New System.Drawing.Size(26, 19)
            C薬液量2(i).Location = New Point(222 + 290 * (i - 1), 160)
            C薬液量2(i).BorderStyle = BorderStyle.Fixed3D
            C薬液量2(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液量2(i).ForeColor = Color.Black
            C薬液量2(i).Text = ""

            C薬液量3(i) = New Label
            C薬液量3(i).Name = "C薬液量3" & i.ToString
            C薬液量3(i).Size = New System.Drawing.Size(26, 19)
            C薬液量3(i).Location = New Point(222 + 290 * (i - 1), 179)
            C薬液量3(i).BorderStyle = BorderStyle.Fixed3D
            C薬液量3(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液量3(i).ForeColor = Color.Black
            C薬液量3(i).Text = ""

            C薬液量4(i) = New Label
            C薬液量4(i).Name = "C薬液量4" & i.ToString
            C薬液量4(i).Size = New System.Drawing.Size(26, 19)
            C薬液量4(i).Location = New Point(222 + 290 * (i - 1), 198)
            C薬液量4(i).BorderStyle = BorderStyle.Fixed3D
            C薬液量4(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液量4(i).ForeColor = Color.Black
            C薬液量4(i).Text = ""

            C薬液量5(i) = New Label
            C薬液量5(i).Name = "C薬液量5" & i.ToString
            C薬液量5(i).Size = New System.Drawing.Size(26, 19)
            C薬液量5(i).Location = New Point(222 + 290 * (i - 1), 296)
            C薬液量5(i).BorderStyle = BorderStyle.Fixed3D
            C薬液量5(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液量5(i).ForeColor = Color.Black
            C薬液量5(i).Text = ""

            C薬液量6(i) = New Label
            C薬液量6(i).Name = "C薬液量6" & i.ToString
            C薬液量6(i).Size = New System.Drawing.Size(26, 19)
            C薬液量6(i).Location = New Point(222 + 290 * (i - 1), 315)
            C薬液量6(i).BorderStyle = BorderStyle.Fixed3D
            C薬液量6(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液量6(i).ForeColor = Color.Black
            C薬液量6(i).Text = ""

            C薬液量7(i) = New Label
            C薬液量7(i).Name = "C薬液量7" & i.ToString
            C薬液量7(i).Size = New System.Drawing.Size(26, 19)
            C薬液量7(i).Location = New Point(222 + 290 * (i - 1), 334)
            C薬液量7(i).BorderStyle = BorderStyle.Fixed3D
            C薬液量7(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液量7(i).ForeColor = Color.Black
            C薬液量7(i).Text = ""

            C薬液量8(i) = New Label
            C薬液量8(i).Name = "C薬液量8" & i.ToString
            C薬液量8(i).Size = New System.Drawing.Size(26, 19)
            C薬液量8(i).Location = New Point(222 + 290 * (i - 1), 353)
            C薬液量8(i).BorderStyle = BorderStyle.Fixed3D
            C薬液量8(i).TextAlign = ContentAlignment.MiddleCenter
            C薬液量8(i).ForeColor = Color.Black
            C薬液量8(i).Text = ""

            ' Mess now switches to the unit text, so this Select must run after every medicine
            ' caption has taken the medicine word.
            Select Case My.Settings.Language
                Case "English" : Mess = "oz"
                Case "中国" : Mess = "克"
                Case "한국어" : Mess = "g"
                Case "Deutsch" : Mess = "cL"
                Case "français" : Mess = "cL"
                Case "日本語" : Mess = "g"
            End Select

            ' 248 + 19 = 267, ending the medicine row on the common right edge.
            lbl_薬液量1(i) = New Label
            lbl_薬液量1(i).Name = "lbl_薬液量1" & i.ToString
            lbl_薬液量1(i).Size = New System.Drawing.Size(19, 19)
            lbl_薬液量1(i).Location = New Point(248 + 290 * (i - 1), 141)
            lbl_薬液量1(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量1(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量1(i).ForeColor = Color.DarkBlue
            lbl_薬液量1(i).Text = Mess

            lbl_薬液量2(i) = New Label
            lbl_薬液量2(i).Name = "lbl_薬液量2" & i.ToString
            lbl_薬液量2(i).Size = New System.Drawing.Size(19, 19)
            lbl_薬液量2(i).Location = New Point(248 + 290 * (i - 1), 160)
            lbl_薬液量2(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量2(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量2(i).ForeColor = Color.DarkBlue
            lbl_薬液量2(i).Text = Mess

            lbl_薬液量3(i) = New Label
            lbl_薬液量3(i).Name = "lbl_薬液量3" & i.ToString
            lbl_薬液量3(i).Size = New System.Drawing.Size(19, 19)
            lbl_薬液量3(i).Location = New Point(248 + 290 * (i - 1), 179)
            lbl_薬液量3(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量3(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量3(i).ForeColor = Color.DarkBlue
            lbl_薬液量3(i).Text = Mess

            lbl_薬液量4(i) = New Label
            lbl_薬液量4(i).Name = "lbl_薬液量4" & i.ToString
            lbl_薬液量4(i).Size = New System.Drawing.Size(19, 19)
            lbl_薬液量4(i).Location = New Point(248 + 290 * (i - 1), 198)
            lbl_薬液量4(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量4(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量4(i).ForeColor = Color.DarkBlue
            lbl_薬液量4(i).Text = Mess

            lbl_薬液量5(i) = New Label
            lbl_薬液量5(i).Name = "lbl_薬液量5" & i.ToString
            lbl_薬液量5(i).Size = New System.Drawing.Size(19, 19)
            lbl_薬液量5(i).Location = New Point(248 + 290 * (i - 1), 296)
            lbl_薬液量5(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量5(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量5(i).ForeColor = Color.DarkBlue
            lbl_薬液量5(i).Text = Mess

            lbl_薬液量6(i) = New Label
            lbl_薬液量6(i).Name = "lbl_薬液量6" & i.ToString
            lbl_薬液量6(i).Size = New System.Drawing.Size(19, 19)
            lbl_薬液量6(i).Location = New Point(248 + 290 * (i - 1), 315)
            lbl_薬液量6(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量6(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量6(i).ForeColor = Color.DarkBlue
            lbl_薬液量6(i).Text = Mess

            lbl_薬液量7(i) = New Label
            lbl_薬液量7(i).Name = "lbl_薬液量7" & i.ToString
            lbl_薬液量7(i).Size = New System.Drawing.Size(19, 19)
            lbl_薬液量7(i).Location = New Point(248 + 290 * (i - 1), 334)
            lbl_薬液量7(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量7(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量7(i).ForeColor = Color.DarkBlue
            lbl_薬液量7(i).Text = Mess

            lbl_薬液量8(i) = New Label
            lbl_薬液量8(i).Name = "lbl_薬液量8" & i.ToString
            lbl_薬液量8(i).Size = New System.Drawing.Size(19, 19)
            lbl_薬液量8(i).Location = New Point(248 + 290 * (i - 1), 353)
            lbl_薬液量8(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量8(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量8(i).ForeColor = Color.DarkBlue
            lbl_薬液量8(i).Text = Mess

            ' The first time block is 40 pixels tall at y 217, right under medicine row 4 (198 +
            ' 19), and reaches y 257, one pixel above the second technique row.
            lbl_タイム1(i) = New Label
            lbl_タイム1(i).Name = "lbl_タイム1" & i.ToString
            lbl_タイム1(i).Size = New System.Drawing.Size(43, 40)
            lbl_タイム1(i).Location = New Point(3 + 290 * (i - 1), 217)
            lbl_タイム1(i).BorderStyle = BorderStyle.Fixed3D
            lbl_タイム1(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_タイム1(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English" : Mess = "Time"
                Case "中国" : Mess = "时间"
                Case "한국어" : Mess = "시간"
                Case "Deutsch" : Mess = "Zeit"
                Case "français" : Mess = "Temps"
                Case "日本語" : Mess = "タイム"
            End Select
            lbl_タイム1(i).Text = Mess
            ' lbl_タイム2 reuses the time text and heads the block at y 372, under medicine row 8
            ' (353 + 19).
            lbl_タイム2(i) = New Label
            lbl_タイム2(i).Name = "lbl_タイム2" & i.ToString
            lbl_タイム2(i).Size = New System.Drawing.Size(43, 40)
            lbl_タイム2(i).Location = New Point(3 + 290 * (i - 1), 372)
            lbl_タイム2(i).BorderStyle = BorderStyle.Fixed3D
            lbl_タイム2(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_タイム2(i).ForeColor = Color.DarkBlue
            lbl_タイム2(i).Text = Mess

            タイム1(i) = New Label
            タイム1(i).Name = "タイム1" & i.ToString
            タイム1(i).Size = New System.Drawing.Size(221, 40)
            タイム1(i).Location = New Point(46 + 290 * (i - 1), 217)
            タイム1(i).BorderStyle = BorderStyle.Fixed3D
            タイム1(i).ForeColor = Color.Black
            タイム1(i).Text = ""

            ' Second technique value at y 258, beside lbl_技術2.
            C技術2(i) = New Label
            C技術2(i).Name = "C技術2" & i.ToString
            C技術2(i).Size = New System.Drawing.Size(221, 19)
            C技術2(i).Location = New Point(46 + 290 * (i - 1), 258)
            C技術2(i).BorderStyle = BorderStyle.Fixed3D
            C技術2(i).TextAlign = ContentAlignment.MiddleCenter
            C技術2(i).ForeColor = Color.Black
            C技術2(i).Text = ""

            ' Third register line uses the same x positions as G項目1 but at y 277.
            G項目2(i) = New Label
            G項目2(i).Name = "レジ2" & i.ToString
            G項目2(i).Size = New System.Drawing.Size(123, 19)
            G項目2(i).Location = New Point(72 + 290 * (i - 1), 277)
            G項目2(i).BorderStyle = BorderStyle.Fixed3D
            G項目2(i).TextAlign = ContentAlignment.MiddleCenter
            G項目2(i).ForeColor = Color.Black
            G項目2(i).Text = ""

            ' Text comes from lbl_S金額 of this column, like lbl_金額1.
            lbl_金額2(i) = New Label
            lbl_金額2(i).Name = "lbl_金額2" & i.ToString
            lbl_金額2(i).Size = New System.Drawing.Size(31, 19)
            lbl_金額2(i).Location = New Point(191 + 290 * (i - 1), 277)
            lbl_金額2(i).BorderStyle = BorderStyle.Fixed3D
            lbl_金額2(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_金額2(i).ForeColor = Color.DarkBlue
            lbl_金額2(i).Text = lbl_S金額(i).Text

            金額2(i) = New Label
            金額2(i).Name = "金額2" & i.ToString
            金額2(i).Size = New System.Drawing.Size(45, 19)
            金額2(i).Location = New Point(222 + 290 * (i - 1), 277)
            金額2(i).BorderStyle = BorderStyle.Fixed3D
            金額2(i).TextAlign = ContentAlignment.MiddleCenter
            金額2(i).ForeColor = Color.Black
            金額2(i).Text = ""

            タイム2(i) = New Label
            タイム2(i).Name = "タイム2" & i.ToString
            タイム2(i).Size = New System.Drawing.Size(221, 40)
            タイム2(i).Location = New Point(46 + 290 * (i - 1), 372)
            タイム2(i).BorderStyle = BorderStyle.Fixed3D
            タイム2(i).ForeColor = Color.Black
            タイム2(i).Text = ""

            ' Memo caption text is chosen before the caption label is created, unlike the earlier
            ' rows where the Select runs after creation.
            Select Case My.Settings.Language
                Case "English" : Mess = "Memo"
                Case "中国" : Mess = "笔记"
                Case "한국어" : Mess = "메모"
                Case "Deutsch" : Mess = "Merkzettel"
                Case "français" : Mess = "Mémorandum"
                Case "日本語" : Mess = "メ モ"
            End Select

            lbl_メモ(i) = New Label
            lbl_メモ(i).Name = "lbl_メモ" & i.ToString
            ' Height 90 gives the memo 412 to 502, the bottom of the column's text area.
            lbl_メモ(i).Size = New System.Drawing.Size(43, 90)
            lbl_メモ(i).Location = New Point(3 + 290 * (i - 1), 412)
            lbl_メモ(i).BorderStyle = BorderStyle.Fixed3D
            lbl_メモ(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_メモ(i).ForeColor = Color.DarkBlue
            lbl_メモ(i).Text = Mess

            メモ(i) = New Label
            メモ(i).Name = "メモ" & i.ToString
            メモ(i).Size = New System.Drawing.Size(221, 90)
            メモ(i).Location = New Point(46 + 290 * (i - 1), 412)
            メモ(i).BorderStyle = BorderStyle.Fixed3D
            メモ(i).ForeColor = Color.Black
            メモ(i).Text = ""

            ' TT is the y for the strips: PB_Top + 45 + 2 puts each strip 2 pixels under its
            ' 45-pixel picture.
            Dim TT As Integer
            TT = PB_Top + 45 + 2
            '列ごとに画像と下線のラインを作る

            PB1(i) = New PictureBox
            ' The name joins slot and column, so slot 1 of column 3 is "PB13"; PB1_Click passes
            ' this name to Inpスタイル.orgPB.
            PB1(i).Name = "PB1" & i.ToString
            PB1(i).Size = New System.Drawing.Size(45, 45)
            ' Slots sit 45 pixels apart from x 2, so in column 1 they start at 2, 47, 92, 137, 182
            ' and 227, the last ending at x 272.
            PB1(i).Location = New Point(2 + 290 * (i - 1), PB_Top)
            ' Column 1 pictures get a 3D border and the others a single line, which sets the
            ' drop-enabled column apart visually.
            Select Case i
                Case 1 : PB1(i).BorderStyle = BorderStyle.Fixed3D
                Case Else : PB1(i).BorderStyle = BorderStyle.FixedSingle
            End Select
            ' Zoom scales a dropped image of any size to fit the 45 x 45 box and keeps its aspect
            ' ratio.
            PB1(i).SizeMode = PictureBoxSizeMode.Zoom
            ' Click, DragDrop and DragEnter handlers are attached in every column, but drops
            ' arrive only where AllowDrop is turned on, which Load does for column 1 alone.
            AddHandler PB1(i).Click, AddressOf PB1_Click
            AddHandler PB1(i).DragDrop, AddressOf PB1_DragDrop
            AddHandler PB1(i).DragEnter, AddressOf PB1_DragEnter

            PB2(i) = New PictureBox
            PB2(i).Name = "PB2" & i.ToString
            PB2(i).Size = New System.Drawing.Size(45, 45)
            PB2(i).Location = New Point(47 + 290 * (i - 1), PB_Top)
            Select Case i
                Case 1 : PB2(i).BorderStyle = BorderStyle.Fixed3D
                Case Else : PB2(i).BorderStyle = BorderStyle.FixedSingle
            End Select
            PB2(i).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB2(i).Click, AddressOf PB2_Click
            AddHandler PB2(i).DragDrop, AddressOf PB2_DragDrop
            AddHandler PB2(i).DragEnter, AddressOf PB2_DragEnter

            PB3(i) = New PictureBox
            PB3(i).Name = "PB3" & i.ToString
            PB3(i).Size = New System.Drawing.Size(45, 45)
            PB3(i).Location = New Point(92 + 290 * (i - 1), PB_Top)
            Select Case i
                Case 1 : PB3(i).BorderStyle = BorderStyle.Fixed3D
                Case Else : PB3(i).BorderStyle = BorderStyle.FixedSingle
            End Select
            PB3(i).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB3(i).Click, AddressOf PB3_Click
            AddHandler PB3(i).DragDrop, AddressOf PB3_DragDrop
            AddHandler PB3(i).DragEnter, AddressOf PB3_DragEnter

            PB4(i) = New PictureBox
            PB4(i).Name = "PB4" & i.ToString
            PB4(i).Size = New System.Drawing.Size(45, 45)
            PB4(i).Location = New Point(137 + 290 * (i - 1), PB_Top)
            Select Case i
                Case 1 : PB4(i).BorderStyle = BorderStyle.Fixed3D
                Case Else : PB4(i).BorderStyle = BorderStyle.FixedSingle
            End Select
            PB4(i).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB4(i).Click, AddressOf PB4_Click
            AddHandler PB4(i).DragDrop, AddressOf PB4_DragDrop
            AddHandler PB4(i).DragEnter, AddressOf PB4_DragEnter

            PB5(i) = New PictureBox
            PB5(i).Name = "PB5" & i.ToString
            PB5(i).Size = New System.Drawing.Size(45, 45)
            PB5(i).Location = New Point(182 + 290 * (i - 1), PB_Top)
            Select Case i
                Case 1 : PB5(i).BorderStyle = BorderStyle.Fixed3D
                Case Else : PB5(i).BorderStyle = BorderStyle.FixedSingle
            End Select
            PB5(i).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB5(i).Click, AddressOf PB5_Click
            AddHandler PB5(i).DragDrop, AddressOf PB5_DragDrop
            AddHandler PB5(i).DragEnter, AddressOf PB5_DragEnter

            PB6(i) = New PictureBox
            PB6(i).Name = "PB6" & i.ToString
            PB6(i).Size = New System.Drawing.Size(45, 45)
            PB6(i).Location = New Point(227 + 290 * (i - 1), PB_Top)
            Select Case i
                Case 1 : PB6(i).BorderStyle = BorderStyle.Fixed3D
                Case Else : PB6(i).BorderStyle = BorderStyle.FixedSingle
            End Select
            PB6(i).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB6(i).Click, AddressOf PB6_Click
            AddHandler PB6(i).DragDrop, AddressOf PB6_DragDrop
            AddHandler PB6(i).DragEnter, AddressOf PB6_DragEnter

            ' Each strip shares the x of its picture and is 45 x 5 with no border; BackColor is
            ' the only thing the click handlers change on it.
            UL1(i) = New PictureBox
            UL1(i).Name = "UL1" & i.ToString
            UL1(i).Size = New System.Drawing.Size(45, 5)
            UL1(i).Location = New Point(2 + 290 * (i - 1), TT)
            UL1(i).BorderStyle = BorderStyle.None
            UL2(i) = New PictureBox
            UL2(i).Name = "UL2" & i.ToString
            UL2(i).Size = New System.Drawing.Size(45, 5)
            UL2(i).Location = New Point(47 + 290 * (i - 1), TT)
            UL2(i).BorderStyle = BorderStyle.None
            UL3(i) = New PictureBox
            UL3(i).Name = "UL3" & i.ToString
            UL3(i).Size = New System.Drawing.Size(45, 5)
            UL3(i).Location = New Point(92 + 290 * (i - 1), TT)
            UL3(i).BorderStyle = BorderStyle.None
            UL4(i) = New PictureBox
            UL4(i).Name = "UL4" & i.ToString
            UL4(i).Size = New System.Drawing.Size(45, 5)
            UL4(i).Location = New Point(137 + 290 * (i - 1), TT)
            UL4(i).BorderStyle = BorderStyle.None
            UL5(i) = New PictureBox
            UL5(i).Name = "UL5" & i.ToString
            UL5(i).Size = New System.Drawing.Size(45, 5)
            UL5(i).Location = New Point(182 + 290 * (i - 1), TT)
            UL5(i).BorderStyle = BorderStyle.None
            UL6(i) = New PictureBox
            UL6(i).Name = "UL6" & i.ToString
            UL6(i).Size = New System.Drawing.Size(45, 5)
            UL6(i).Location = New Point(227 + 290 * (i - 1), TT)
            UL6(i).BorderStyle = BorderStyle.None

            ' Pumps the message queue once per column so the form shown above stays responsive and
            ' repaints while the six columns are built.
            My.Application.DoEvents()
        Next

        ' Controls are added in whole arrays after the loop, when every column exists; captions go
        ' in first, then values, then pictures and strips.
        Me.Controls.AddRange(lbl_日付)
        Me.Controls.AddRange(lbl_来店間隔)

        Me.Controls.AddRange(lbl_スタイル)
        Me.Controls.AddRange(lbl_S項目)
        Me.Controls.AddRange(lbl_S金額)
        Me.Controls.AddRange(lbl_担当1)
        Me.Controls.AddRange(lbl_技術1)
        Me.Controls.AddRange(lbl_技術2)
        Me.Controls.AddRange(lbl_薬液1)
        Me.Controls.AddRange(lbl_薬液2)
        Me.Controls.AddRange(lbl_薬液3)
        Me.Controls.AddRange(lbl_薬液4)
        Me.Controls.AddRange(lbl_薬液5)
        Me.Controls.AddRange(lbl_薬液6)
        Me.Controls.AddRange(lbl_薬液7)
        Me.Controls.AddRange(lbl_薬液8)
        Me.Controls.AddRange(lbl_薬液量1)
        Me.Controls.AddRange(lbl_薬液量2)
        Me.Controls.AddRange(lbl_薬液量3)
        Me.Controls.AddRange(lbl_薬液量4)
        Me.Controls.AddRange(lbl_薬液量5)
        Me.Controls.AddRange(lbl_薬液量6)
        Me.Controls.AddRange(lbl_薬液量7)
        Me.Controls.AddRange(lbl_薬液量8)
        Me.Controls.AddRange(lbl_タイム1)
        Me.Controls.AddRange(lbl_タイム2)
        Me.Controls.AddRange(lbl_メモ)
        Me.Controls.AddRange(lbl_金額1)
        Me.Controls.AddRange(lbl_G項目1)
        Me.Controls.AddRange(lbl_金額2)
        Me.Controls.AddRange(lbl_G項目2)

        Me.Controls.AddRange(C日付)
        Me.Controls.AddRange(C間隔)
        Me.Controls.AddRange(C担当1)

        Me.Controls.AddRange(スタイル)
        Me.Controls.AddRange(S項目)
        Me.Controls.AddRange(S金額)
        Me.Controls.AddRange(C技術1)
        Me.Controls.AddRange(C技術2)
        Me.Controls.AddRange(C薬液1)
        Me.Controls.AddRange(C薬液2)
        Me.Controls.AddRange(C薬液3)
        Me.Controls.AddRange(C薬液4)
        Me.Controls.AddRange(C薬液5)
        Me.Controls.AddRange(C薬液6)
        Me.Controls.AddRange(C薬液7)
        Me.Controls.AddRange(C薬液8)
        Me.Controls.AddRange(C薬液量1)
        Me.Controls.AddRange(C薬液量2)
        Me.Controls.AddRange(C薬液量3)
        Me.Controls.AddRange(C薬液量4)
        Me.Controls.AddRange(C薬液量5)
        Me.Controls.AddRange(C薬液量6)
        Me.Controls.AddRange(C薬液量7)
        Me.Controls.AddRange(C薬液量8)
        Me.Controls.AddRange(タイム1)
        Me.Controls.AddRange(タイム2)
        Me.Controls.AddRange(メモ)
        Me.Controls.AddRange(金額1)
        Me.Controls.AddRange(金額2)
        Me.Controls.AddRange(G項目1)
        Me.Controls.AddRange(G項目2)



        Me.Controls.AddRange(PB1)
        Me.Controls.AddRange(PB2)
        Me.Controls.AddRange(PB3)
        Me.Controls.AddRange(PB4)
        Me.Controls.AddRange(PB5)
        Me.Controls.AddRange(PB6)
        Me.Controls.AddRange(UL1)
        Me.Controls.AddRange(UL2)
        Me.Controls.AddRange(UL3)
        Me.Controls.AddRange(UL4)
        Me.Controls.AddRange(UL5)
        Me.Controls.AddRange(UL6)
        ' Layout resumes without forcing an immediate layout pass, since every control was given
        ' an explicit Location and Size.
        Me.ResumeLayout(False)
        My.Application.DoEvents()

        ' Drop is enabled on the six column 1 pictures, matching the DragDrop handlers, which
        ' store pictures for column 1 data.
        PB1(1).AllowDrop = True
        PB2(1).AllowDrop = True
        PB3(1).AllowDrop = True
        PB4(1).AllowDrop = True
        PB5(1).AllowDrop = True
        PB6(1).AllowDrop = True
    End Sub
    ''' <summary>
    ''' Opens Inpスタイル with the image from slot 1 of the clicked column, widens the panel if it is
    ''' narrow, and marks the slot with a blue strip.
    ''' </summary>
    Private Sub PB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iNum As Integer = 0
        ' Starts at 1 because slot 0 of each array is Nothing and calling Equals on it would
        ' throw.
        For i As Integer = 1 To PB1.Length - 1
            If PB1(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next
        ' Inpスタイル is shown and raised even if the sender matched no column; the DoEvents lets it
        ' paint before it is filled in.
        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        My.Application.DoEvents()
        ' A zero iNum means sender was not one of PB1(1) to PB1(6), and the form is then left
        ' without a source or image.
        If iNum > 0 Then
            ' orgFrm gets this panel's form Name and orgPB the picture Name, for example "PB12"
            ' for slot 1 of column 2, identifying which slot the image came from.
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB1(iNum).Name
            Inpスタイル.PB.Image = PB1(iNum).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            ' In the narrow view the panel is widened first so the clicked column is visible;
            ' frgRireki tells 履歴_Click to put Inpスタイル back in front after the panel becomes
            ' TopMost.
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            ' Inpスタイル.ULColorIvory runs before the new strip is coloured, so the blue strip set
            ' next is applied last.
            Inpスタイル.ULColorIvory()
            ' The strip under the same slot and column turns blue, for example UL1(3) after a
            ' click on PB1(3).
            UL1(iNum).BackColor = Color.Blue

        End If

    End Sub

    ''' <summary>
    ''' Same steps as PB1_Click for slot 2: the Inpスタイル fields get PB2's name and image and UL2 of
    ''' the clicked column turns blue.
    ''' </summary>
    Private Sub PB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB2.Length - 1
            If PB2(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next

        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        My.Application.DoEvents()
        If iNum > 0 Then
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB2(iNum).Name
            Inpスタイル.PB.Image = PB2(iNum).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            Inpスタイル.ULColorIvory()
            UL2(iNum).BackColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Slot 3 version of the picture click; UL3 marks the selection.
    ''' </summary>
    Private Sub PB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB3.Length - 1
            If PB3(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next

        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        My.Application.DoEvents()
        If iNum > 0 Then
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB3(iNum).Name
            Inpスタイル.PB.Image = PB3(iNum).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            Inpスタイル.ULColorIvory()
            UL3(iNum).BackColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Slot 4 version of the picture click; UL4 marks the selection.
    ''' </summary>
    Private Sub PB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB4.Length - 1
            If PB4(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next
        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        My.Application.DoEvents()
        If iNum > 0 Then
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB4(iNum).Name
            Inpスタイル.PB.Image = PB4(iNum).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            Inpスタイル.ULColorIvory()
            UL4(iNum).BackColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Slot 5 version of the picture click; UL5 marks the selection.
    ''' </summary>
    Private Sub PB5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB5.Length - 1
            If PB5(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next
        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        My.Application.DoEvents()
        If iNum > 0 Then
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB5(iNum).Name
            Inpスタイル.PB.Image = PB5(iNum).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            Inpスタイル.ULColorIvory()
            UL5(iNum).BackColor = Color.Blue
        End If

    End Sub

    ''' <summary>
    ''' Slot 6 version of the picture click; UL6 marks the selection.
    ''' </summary>
    Private Sub PB6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB6.Length - 1
            If PB6(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next
        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        My.Application.DoEvents()
        If iNum > 0 Then
            Inpスタイル.orgFrm.Text = Name
            Inpスタイル.orgPB.Text = PB6(iNum).Name
            Inpスタイル.PB.Image = PB6(iNum).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            Inpスタイル.ULColorIvory()
            UL6(iNum).BackColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Loads the first dropped file into slot 1 of the target column and saves it through
    ''' SavedataColPic under a column-plus-slot key.
    ''' </summary>
    Private Sub PB1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        ' If column 1 has no date, no latest visit is on screen, so the drop is refused with a
        ' message before anything is loaded or saved.
        If Len(C日付(1).Text) = 0 Then MsgBox("未記入のため操作できません。") : Exit Sub
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB1.Length - 1
            If PB1(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next

        If iNum > 0 Then
            Dim PB As PictureBox = DirectCast(sender, PictureBox)
            ' Only element 0 of the FileDrop string array is used; when several files are dropped
            ' together the rest are left out.
            LB11.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB11.Text)
            ' A file that Image.FromFile cannot open shows the exception message and exits before
            ' SavedataColPic, so nothing is saved for that drop.
            Try
                PB1(iNum).Image = Image.FromFile(LB11.Text)
            Catch ex As Exception
                MsgBox(ex.Message) : Exit Sub
            End Try
        End If
        ' The key is column then slot: a drop on PB1(1) saves under "11", the reverse of the
        ' control name order used in "PB11".
        SavedataColPic(iNum.ToString & "1")

    End Sub

    ''' <summary>
    ''' Accepts only file-list drags, showing the copy cursor; any other data gets
    ''' DragDropEffects.None, so DragDrop is not raised for it.
    ''' </summary>
    Private Sub PB1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Slot 2 drop: same date guard, load and save as PB1_DragDrop, with the path kept in
    ''' LB12.Text.
    ''' </summary>
    Private Sub PB2_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If Len(C日付(1).Text) = 0 Then MsgBox("未記入のため操作できません。") : Exit Sub
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB2.Length - 1
            If PB2(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next

        If iNum > 0 Then
            Dim PB As PictureBox = DirectCast(sender, PictureBox)
            LB12.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB12.Text)
            Try
                PB2(iNum).Image = Image.FromFile(LB12.Text)
            Catch ex As Exception
                MsgBox(ex.Message) : Exit Sub
            End Try
        End If
        ' For column 1 this saves under "12".
        SavedataColPic(iNum.ToString & "2")
    End Sub

    ''' <summary>
    ''' Same file-list check as PB1_DragEnter.
    ''' </summary>
    Private Sub PB2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Slot 3 drop: the path goes to LB13.Text and the image into PB3 of the target column.
    ''' </summary>
    Private Sub PB3_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If Len(C日付(1).Text) = 0 Then MsgBox("未記入のため操作できません。") : Exit Sub
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB3.Length - 1
            If PB3(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next

        If iNum > 0 Then
            Dim PB As PictureBox = DirectCast(sender, PictureBox)
            LB13.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB11.Text)
            Try
                PB3(iNum).Image = Image.FromFile(LB13.Text)
            Catch ex As Exception
                MsgBox(ex.Message) : Exit Sub
            End Try
        End If
        ' For column 1 this saves under "13".
        SavedataColPic(iNum.ToString & "3")
    End Sub

    Private Sub PB3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Slot 4 drop: the path goes to LB14.Text and the image into PB4 of the target column.
    ''' </summary>
    Private Sub PB4_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If Len(C日付(1).Text) = 0 Then MsgBox("未記入のため操作できません。") : Exit Sub
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB4.Length - 1
            If PB4(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next

        If iNum > 0 Then
            Dim PB As PictureBox = DirectCast(sender, PictureBox)
            LB14.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB11.Text)
            Try
                PB4(iNum).Image = Image.FromFile(LB14.Text)
            Catch ex As Exception
                MsgBox(ex.Message) : Exit Sub
            End Try
        End If
        ' For column 1 this saves under "14".
        SavedataColPic(iNum.ToString & "4")
    End Sub

    Private Sub PB4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Slot 5 drop: the path goes to LB15.Text and the image into PB5 of the target column.
    ''' </summary>
    Private Sub PB5_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If Len(C日付(1).Text) = 0 Then MsgBox("未記入のため操作できません。") : Exit Sub
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB5.Length - 1
            If PB5(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next

        If iNum > 0 Then
            Dim PB As PictureBox = DirectCast(sender, PictureBox)
            LB15.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB11.Text)
            Try
                PB5(iNum).Image = Image.FromFile(LB15.Text)
            Catch ex As Exception
                MsgBox(ex.Message) : Exit Sub
            End Try
        End If
        ' For column 1 this saves under "15".
        SavedataColPic(iNum.ToString & "5")
    End Sub

    Private Sub PB5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Slot 6 drop: the path goes to LB16.Text and the image into PB6 of the target column.
    ''' </summary>
    Private Sub PB6_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If Len(C日付(1).Text) = 0 Then MsgBox("未記入のため操作できません。") : Exit Sub
        Dim iNum As Integer = 0
        For i As Integer = 1 To PB6.Length - 1
            If PB6(i).Equals(sender) Then
                iNum = i
                Exit For
            End If
        Next

        If iNum > 0 Then
            Dim PB As PictureBox = DirectCast(sender, PictureBox)
            LB16.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB16.Text)
            Try
                PB6(iNum).Image = Image.FromFile(LB16.Text)
            Catch ex As Exception
                MsgBox(ex.Message) : Exit Sub
            End Try
        End If
        ' For column 1 this saves under "16".
        SavedataColPic(iNum.ToString & "6")
    End Sub

    Private Sub PB6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub ToolStripLabel9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel9.Click

    End Sub

    Private Sub タイム3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub タイム1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Inpタイム_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PB43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PB42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PB41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PB22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label173_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label174_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 金額21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub S金額1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 薬液量24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' The main カルテ form is disabled while the three routines run so the user cannot start another
    ''' action on the chart in between.
    ''' </summary>
    Private Sub 同じ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SameAs.Click
        カルテ.Enabled = False
        ' IncClrData runs first, then IncClrPic, then DelClrPic1; the order is kept as written.
        IncClrData()
        IncClrPic()
        DelClrPic1()
        カルテ.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens inpカラー to enter a new visit; the same handler serves the Kinyuu button, the title and
    ''' the TSL and TSR labels.
    ''' </summary>
    Private Sub 記入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kinyuu.Click, Title.Click, TSL.Click, TSR.Click
        カルテ.KanaKey.Enabled = True
        ' inpカラー is placed at the top-left corner so inpかな can be docked beside it.
        inpカラー.Left = 0
        inpカラー.Top = 0

        ' 修正フラグ is set to "記入" here and to "修正" in 修正_Click; it tells inpカラー whether it is
        ' entering a new visit or changing the existing one.
        inpカラー.修正フラグ.Text = "記入"
        inpカラー.Show()
        inpかな.Top = inpカラー.Top
        ' inpかな sits 10 pixels right of inpカラー: with inpカラー at Left 0 and 600 wide, for example,
        ' inpかな gets Left 610 and the same Top.
        inpかな.Left = inpカラー.Left + inpカラー.Width + 10
        ' Focus goes to the first staff field, which is only reachable once inpカラー has been shown.
        inpカラー.担当1.Focus()

    End Sub
    ''' <summary>
    ''' Opens inpカラー in change mode and fills it with every value, picture and stored path from
    ''' column 1, the latest visit.
    ''' </summary>
    Private Sub 修正_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Syuusei.Click
        inpカラー.Left = 0
        inpカラー.Top = 0
        inpカラー.修正フラグ.Text = "修正"
        inpかな.Top = inpカラー.Top
        inpかな.Left = inpカラー.Left + inpカラー.Width + 10
        ' CDate is applied only when the date cell has text, because CDate on an empty string
        ' throws; with no date the picker keeps its previous value.
        If C日付(1).Text <> "" Then inpカラー.日付.Value = CDate(C日付(1).Text)
        inpカラー.担当1.Text = C担当1(1).Text
        inpカラー.スタイル.Text = スタイル(1).Text
        inpカラー.C技術1.Text = C技術1(1).Text
        inpカラー.C技術2.Text = C技術2(1).Text
        inpカラー.C薬液1.Text = C薬液1(1).Text
        inpカラー.C薬液2.Text = C薬液2(1).Text
        inpカラー.C薬液3.Text = C薬液3(1).Text
        inpカラー.C薬液4.Text = C薬液4(1).Text
        inpカラー.C薬液5.Text = C薬液5(1).Text
        inpカラー.C薬液6.Text = C薬液6(1).Text
        inpカラー.C薬液7.Text = C薬液7(1).Text
        inpカラー.C薬液8.Text = C薬液8(1).Text
        inpカラー.薬液量1.Text = C薬液量1(1).Text
        inpカラー.薬液量2.Text = C薬液量2(1).Text
        inpカラー.薬液量3.Text = C薬液量3(1).Text
        inpカラー.薬液量4.Text = C薬液量4(1).Text
        inpカラー.薬液量5.Text = C薬液量5(1).Text
        inpカラー.薬液量6.Text = C薬液量6(1).Text
        inpカラー.薬液量7.Text = C薬液量7(1).Text
        inpカラー.薬液量8.Text = C薬液量8(1).Text
        inpカラー.タイム1.Text = タイム1(1).Text
        inpカラー.タイム2.Text = タイム2(1).Text
        inpカラー.メモ.Text = メモ(1).Text

        ' The three register lines move across in pairs: item and amount of the main line, then
        ' the second and third lines.
        inpカラー.金額.Text = S金額(1).Text
        inpカラー.金額1.Text = 金額1(1).Text
        inpカラー.金額2.Text = 金額2(1).Text
        inpカラー.レジ項目.Text = S項目(1).Text
        inpカラー.レジ項目1.Text = G項目1(1).Text
        inpカラー.レジ項目2.Text = G項目2(1).Text
        ' The six column 1 images are handed over slot for slot, PB1(1) to inpカラー.PB11 and so on
        ' through PB6(1).
        inpカラー.PB11.Image = PB1(1).Image
        inpカラー.PB12.Image = PB2(1).Image
        inpカラー.PB13.Image = PB3(1).Image
        inpカラー.PB14.Image = PB4(1).Image
        inpカラー.PB15.Image = PB5(1).Image
        inpカラー.PB16.Image = PB6(1).Image
        ' The file paths recorded by the drop handlers go with the images, so inpカラー receives both
        ' image and source path for each slot.
        inpカラー.LB11.Text = LB11.Text
        inpカラー.LB12.Text = LB12.Text
        inpカラー.LB13.Text = LB13.Text
        inpカラー.LB14.Text = LB14.Text
        inpカラー.LB15.Text = LB15.Text
        inpカラー.LB16.Text = LB16.Text
        ' The form is shown only after every field is set, unlike 記入_Click which shows it before
        ' positioning inpかな.
        inpカラー.Show()
    End Sub

    ''' <summary>
    ''' Deletes the most recent visit through ClrDataDel after the user confirms.
    ''' </summary>
    Private Sub 削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteOne.Click
        Dim Ans As Integer
        ' The message asks whether to delete the latest data; only Cancel stops, and every other
        ' result goes on to the delete.
        Ans = MsgBox("直近のデータを削除しますか？", MsgBoxStyle.OkCancel)
        If Ans = MsgBoxResult.Cancel Then Exit Sub
        カルテ.Enabled = False
        ' カルテ stays disabled for the duration of ClrDataDel.
        ClrDataDel()
        カルテ.Enabled = True
    End Sub

    ''' <summary>
    ''' Toggles between the narrow column-1 view and the full six-column history view, using
    ''' History.Text as the state; PB click handlers also call it with Nothing arguments.
    ''' </summary>
    Public Sub 履歴_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles History.Click
        カルテ.Enabled = False
        カルテ.Cursor = Cursors.WaitCursor
        ' "1-5" widens the panel; "<<" collapses it through dataカラー_Size_Min; any other text does
        ' nothing except the cursor and enable toggling around the Select.
        Select Case History.Text
            Case "1-5"
                ' The four edit buttons are hidden while the history view is open, so edits,
                ' copies and deletes cannot start from the wide view.
                SameAs.Visible = False
                Syuusei.Visible = False
                DeleteOne.Visible = False
                Kinyuu.Visible = False
                ' Columns 2 to 6 are read again when widening; column 1 is not reloaded here.
                For i As Integer = 2 To 6
                    カラーデータ表示(i)

                Next

                ' The two loops animate the opening: five steps of 10 and 20 on the left edge and
                ' twice that on the width, moving Left by 150 and adding 300 to Width in total.
                For i As Integer = 1 To 5
                    Left = Left - 10
                    Width = Width + 20
                    My.Application.DoEvents()
                Next

                For i As Integer = 1 To 5
                    Left = Left - 20
                    Width = Width + 40
                    My.Application.DoEvents()
                Next
                ' After the animation the panel snaps to the left edge of the parent and takes its
                ' full width less 5 pixels, whatever values the steps reached.
                Left = 0
                Width = MdiParentWidthMax - 5
                ' "<<" marks the wide state, so the next click on History collapses the panel.
                History.Text = "<<"
                ' TopMost keeps the wide panel above the other chart forms.
                TopMost = True
                BringToFront()
                ' frgRireki is set by the picture click handlers before they call here; Inpスタイル is
                ' then made TopMost too so it stays on top of the widened panel.
                If frgRireki Then
                    Inpスタイル.TopMost = True
                    Inpスタイル.BringToFront()
                    My.Application.DoEvents()
                End If

            Case "<<"


                ' The collapse is left entirely to dataカラー_Size_Min; nothing in this branch resets
                ' History.Text or the edit buttons.
                dataカラー_Size_Min()

        End Select
        カルテ.Cursor = Cursors.Default
        カルテ.Enabled = True
    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSL.Click

    End Sub
End Class
