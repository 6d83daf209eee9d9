''' <summary>
''' Chart panel for perm records. It builds six side-by-side columns of labels and photo boxes at
''' run time; column 1 is the latest record and the only one that can be edited.
''' </summary>
Public Class Dataパーマ
    ''' <summary>
    ''' These arrays are Shared, so every instance of this form uses one set. A second Load would
    ''' replace the controls the first one built.
    ''' </summary>
    Public Shared lbl_日付() As Label
    ''' <summary>
    ''' Each array here is indexed by column and created in Dataパーマ_Load. The lbl_ arrays that Load
    ''' fills hold DarkBlue captions whose text depends on My.Settings.Language. Apart from パート1 to
    ''' パート6, the arrays without the prefix hold black value labels, which Load creates with empty
    ''' text.
    ''' </summary>
    Public Shared lbl_間隔() As Label
    Public Shared lbl_主担当() As Label
    Public Shared lbl_スタイル() As Label
    Public Shared lbl_S項目() As Label
    Public Shared lbl_S金額() As Label
    Public Shared lbl_技術() As Label
    Public Shared lbl_G項目() As Label
    Public Shared lbl_G金額() As Label
    Public Shared lbl_薬液1() As Label
    Public Shared lbl_薬液2() As Label
    Public Shared lbl_薬液3() As Label
    Public Shared lbl_薬液4() As Label
    Public Shared lbl_薬液5() As Label
    Public Shared lbl_薬液6() As Label
    Public Shared lbl_薬液7() As Label
    Public Shared lbl_薬液8() As Label
    Public Shared lbl_薬液量1() As Label
    Public Shared lbl_薬液量2() As Label
    Public Shared lbl_薬液量3() As Label
    Public Shared lbl_薬液量4() As Label
    Public Shared lbl_薬液量5() As Label
    Public Shared lbl_薬液量6() As Label
    Public Shared lbl_薬液量7() As Label
    Public Shared lbl_薬液量8() As Label
    Public Shared lbl_パート1() As Label
    Public Shared lbl_パート2() As Label
    Public Shared lbl_パート3() As Label
    Public Shared lbl_パート4() As Label
    Public Shared lbl_パート5() As Label
    Public Shared lbl_パート6() As Label
    Public Shared lbl_施術1() As Label
    Public Shared lbl_施術2() As Label
    Public Shared lbl_施術3() As Label
    Public Shared lbl_施術4() As Label
    Public Shared lbl_施術5() As Label
    Public Shared lbl_施術6() As Label
    Public Shared lbl_タイム() As Label
    Public Shared lbl_メモ() As Label
    ''' <summary>
    ''' P日付(1) also tells whether column 1 holds a record. Every drop handler refuses to work while
    ''' its text is empty, and 修正_Click converts it with CDate only when it is not empty.
    ''' </summary>
    Public Shared P日付() As Label
    Public Shared 間隔() As Label
    Public Shared 主担当() As Label
    Public Shared スタイル() As Label
    ''' <summary>
    ''' S項目 and G項目 hold the item values of the S row (y 83) and the G row (y 122). Their control
    ''' names are "Sレジ" and "レジ1" plus the column number, not the field names, so a lookup by name
    ''' must use those strings.
    ''' </summary>
    Public Shared S項目() As Label
    Public Shared S金額() As Label
    Public Shared 技術() As Label
    Public Shared G項目() As Label
    Public Shared G金額() As Label
    ''' <summary>
    ''' 薬液1 to 薬液8 are eight chemical rows, 19 px apart from y 141 to y 274. Each row pairs with an
    ''' amount in 薬液量1 to 薬液量8 at x 222 and a unit caption at x 248 in the same column.
    ''' </summary>
    Public Shared 薬液1() As Label
    Public Shared 薬液2() As Label
    Public Shared 薬液3() As Label
    Public Shared 薬液4() As Label
    Public Shared 薬液5() As Label
    Public Shared 薬液6() As Label
    Public Shared 薬液7() As Label
    Public Shared 薬液8() As Label
    Public Shared 薬液量1() As Label
    Public Shared 薬液量2() As Label
    Public Shared 薬液量3() As Label
    Public Shared 薬液量4() As Label
    Public Shared 薬液量5() As Label
    Public Shared 薬液量6() As Label
    Public Shared 薬液量7() As Label
    Public Shared 薬液量8() As Label
    ''' <summary>
    ''' Unlike the other arrays without the prefix, パート1 to パート6 hold DarkBlue captions. Their text
    ''' is the localized part word plus the row digit, such as "Part3" in English, and the values of
    ''' those rows sit beside them in 施術1 to 施術6.
    ''' </summary>
    Public Shared パート1() As Label
    Public Shared パート2() As Label
    Public Shared パート3() As Label
    Public Shared パート4() As Label
    Public Shared パート5() As Label
    Public Shared パート6() As Label
    Public Shared 施術1() As Label
    Public Shared 施術2() As Label
    Public Shared 施術3() As Label
    Public Shared 施術4() As Label
    Public Shared 施術5() As Label
    Public Shared 施術6() As Label
    ''' <summary>
    ''' タイム and メモ are taller than the other rows (35 and 60 px). They keep the Label default
    ''' top-left text alignment, while every other value label is centred.
    ''' </summary>
    Public Shared タイム() As Label
    Public Shared メモ() As Label

    ''' <summary>
    ''' PB1 to PB6 are the six photo slots of a column, indexed by column. UL1 to UL6 are the 5 px
    ''' strips drawn under them to mark the selected photo.
    ''' </summary>
    Public Shared PB1() As PictureBox
    Public Shared PB2() As PictureBox
    Public Shared PB3() As PictureBox
    Public Shared PB4() As PictureBox
    Public Shared PB5() As PictureBox
    Public Shared PB6() As PictureBox
    Public Shared UL1() As PictureBox
    Public Shared UL2() As PictureBox
    Public Shared UL3() As PictureBox
    Public Shared UL4() As PictureBox
    Public Shared UL5() As PictureBox
    Public Shared UL6() As PictureBox
    Public Shared Turn_L() As Button
    Public Shared Turn_R() As Button

    ''' <summary>
    ''' Clicking the form puts it back in the one-column layout and sets History to "1-5" without
    ''' running 履歴_Click.
    ''' </summary>
    Private Sub Dataパーマ_Click(sender As Object, e As EventArgs) Handles Me.Click
        ' Only the four buttons, the position, the width and the History caption are reset here.
        ' Column contents, TopMost and the underline strip colours keep whatever 履歴_Click or the
        ' photo handlers last set.
        SameAs.Visible = True
        Syuusei.Visible = True
        DeleteOne.Visible = True
        Kinyuu.Visible = True
        ' The panel sits under DataJpg and Dataメモ and to the right of Data顧客, so it follows their
        ' current sizes.
        Me.Top = DataJpg.Height + Dataメモ.Height
        Me.Left = Data顧客.Width
        ' Width 275 shows column 1 only. Its widest control ends at x = 227 + 45 = 272, and column
        ' 2 starts at x = 292.
        Me.Width = 275   '06以前は270、ポイント大は284、ポイント中は278
        ' With the caption back at "1-5", the next History click, or a click on any photo, takes
        ' the widening branch of 履歴_Click again.
        History.Text = "1-5"
    End Sub

    ''' <summary>
    ''' Builds the whole panel in one pass. It sizes every array, then each pass of the loop creates
    ''' one column's captions, empty value labels, photo boxes and underline strips. All of them are
    ''' added to Controls after the loop, and drops are enabled on column 1 last. The value labels
    ''' start with empty text; 履歴_Click calls パーマデータ表示 to fill columns 2 to 6.
    ''' </summary>
    Private Sub Dataパーマ_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ReDim(6) gives indices 0 to 6. Columns use 1 to 6, with 1 as the latest visit; index 0
        ' is never assigned.
        ReDim lbl_日付(6)
        ' ReDim without Preserve replaces each array with a new, empty one. If Load runs again,
        ' the controls created by the earlier run drop out of these arrays, but they remain in the
        ' Controls of the form that created them.
        ReDim lbl_間隔(6)
        ReDim lbl_主担当(6)
        ReDim lbl_スタイル(6)
        ReDim lbl_S項目(6)
        ReDim lbl_S金額(6)
        ReDim lbl_技術(6)
        ReDim lbl_G項目(6)
        ReDim lbl_G金額(6)
        ReDim lbl_薬液1(6)
        ReDim lbl_薬液2(6)
        ReDim lbl_薬液3(6)
        ReDim lbl_薬液4(6)
        ReDim lbl_薬液5(6)
        ReDim lbl_薬液6(6)
        ReDim lbl_薬液7(6)
        ReDim lbl_薬液8(6)
        ReDim lbl_薬液量1(6)
        ReDim lbl_薬液量2(6)
        ReDim lbl_薬液量3(6)
        ReDim lbl_薬液量4(6)
        ReDim lbl_薬液量5(6)
        ReDim lbl_薬液量6(6)
        ReDim lbl_薬液量7(6)
        ReDim lbl_薬液量8(6)
        ReDim lbl_パート1(6)
        ReDim lbl_パート2(6)
        ReDim lbl_パート3(6)
        ReDim lbl_パート4(6)
        ReDim lbl_パート5(6)
        ReDim lbl_パート6(6)
        ReDim lbl_施術1(6)
        ReDim lbl_施術2(6)
        ReDim lbl_施術3(6)
        ReDim lbl_施術4(6)
        ReDim lbl_施術5(6)
        ReDim lbl_施術6(6)
        ReDim lbl_タイム(6)
        ReDim lbl_メモ(6)

        ' The value arrays get the same bounds, 0 to 6, as the caption arrays, so a caption and
        ' its value always share a column index.
        ReDim P日付(6)
        ReDim 間隔(6)
        ReDim 主担当(6)
        ReDim スタイル(6)
        ReDim S項目(6)
        ReDim S金額(6)
        ReDim 技術(6)
        ReDim G項目(6)
        ReDim G金額(6)
        ReDim 薬液1(6)
        ReDim 薬液2(6)
        ReDim 薬液3(6)
        ReDim 薬液4(6)
        ReDim 薬液5(6)
        ReDim 薬液6(6)
        ReDim 薬液7(6)
        ReDim 薬液8(6)
        ReDim 薬液量1(6)
        ReDim 薬液量2(6)
        ReDim 薬液量3(6)
        ReDim 薬液量4(6)
        ReDim 薬液量5(6)
        ReDim 薬液量6(6)
        ReDim 薬液量7(6)
        ReDim 薬液量8(6)
        ReDim パート1(6)
        ReDim パート2(6)
        ReDim パート3(6)
        ReDim パート4(6)
        ReDim パート5(6)
        ReDim パート6(6)
        ReDim 施術1(6)
        ReDim 施術2(6)
        ReDim 施術3(6)
        ReDim 施術4(6)
        ReDim 施術5(6)
        ReDim 施術6(6)
        ReDim タイム(6)
        ReDim メモ(6)
        ' After this, PB1.Length is 7, which is why the click and drop handlers search from 1 to
        ' PB1.Length - 1 = 6. Changing the column count means changing these bounds and the loop
        ' in this method together.
        ReDim PB1(6)
        ReDim PB2(6)
        ReDim PB3(6)
        ReDim PB4(6)
        ReDim PB5(6)
        ReDim PB6(6)
        ReDim UL1(6)
        ReDim UL2(6)
        ReDim UL3(6)
        ReDim UL4(6)
        ReDim UL5(6)
        ReDim UL6(6)

        ' Turn_L and Turn_R get one slot each, and this method assigns nothing to it.
        ReDim Turn_L(0)
        ReDim Turn_R(0)


        Dim i As Integer
        'パーマ表示

        Me.SuspendLayout()
        ' The form is shown from inside its own Load so that it is already visible while the
        ' columns are built. The DoEvents call at the end of each loop pass then lets it repaint
        ' column by column.
        Me.Show()

        ' Underline strips sit under the photo row: 45 px picture height plus a 2 px gap below
        ' PB_Top.
        Dim utp As Integer = M_設定.PB_Top + 45 + 2
        ' Within a column, captions start at x 3, most values at x 46, the S and G item values and
        ' the part values at x 72, and the amounts at x 222. The six photos sit at x 2, 47, 92,
        ' 137, 182 and 227, each 45 px wide.
        For i = 1 To 6
            lbl_日付(i) = New Label
            ' Names are the field prefix plus the column number, such as lbl_日付3 for column 3. For
            ' numbered rows the row digit comes first, so 薬液23 is chemical row 2 of column 3 and
            ' PB31 is photo slot 3 of column 1.
            lbl_日付(i).Name = "lbl_日付" + i.ToString
            lbl_日付(i).Size = New Size(43, 19)
            ' Every control's x is its column-1 x plus 290 × (column − 1). For example, the date
            ' caption of column 3 is at 3 + 580 = 583.
            lbl_日付(i).Location = New Point(3 + 290 * (i - 1), 26)
            lbl_日付(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_日付(i).BorderStyle = BorderStyle.Fixed3D
            lbl_日付(i).ForeColor = Color.DarkBlue
            ' A language not listed here leaves Mess unchanged, so the caption keeps whatever text
            ' Mess last held.
            Select Case My.Settings.Language
                Case "English"
                    Mess = "Date"
                Case "中国"
                    Mess = "日期"
                Case "한국어"
                    Mess = "일자"
                Case "Deutsch"
                    Mess = "Datum"
                Case "français"
                    Mess = "Date"
                Case "日本語"
                    Mess = "日　付"
            End Select
            lbl_日付(i).Text = Mess
            P日付(i) = New Label
            P日付(i).Name = "P日付" + i.ToString
            ' The date value is 122 px wide from x 46, so it ends at x 168, exactly where the
            ' interval caption begins.
            P日付(i).Size = New Size(122, 19)
            P日付(i).Location = New Point(46 + 290 * (i - 1), 26)
            P日付(i).TextAlign = ContentAlignment.MiddleCenter
            P日付(i).BorderStyle = BorderStyle.Fixed3D
            P日付(i).ForeColor = Color.Black
            P日付(i).Text = ""

            lbl_間隔(i) = New Label
            lbl_間隔(i).Name = "lbl_間隔" + i.ToString
            lbl_間隔(i).Size = New Size(55, 19)
            ' The interval caption runs from x 168 to 168 + 55 = 223, where the interval value
            ' begins. That value is 44 px wide and ends at x 267, the right edge shared by most
            ' rows.
            lbl_間隔(i).Location = New Point(168 + 290 * (i - 1), 26)
            lbl_間隔(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_間隔(i).BorderStyle = BorderStyle.Fixed3D
            lbl_間隔(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English"
                    Mess = "interval"
                Case "中国"
                    Mess = "来店间隔"
                Case "한국어"
                    Mess = "내점간격"
                Case "Deutsch"
                    Mess = "Tage"
                Case "français"
                    Mess = "Jour"
                Case "日本語"
                    Mess = "来店間隔"
            End Select
            lbl_間隔(i).Text = Mess
            間隔(i) = New Label
            間隔(i).Name = "間隔" + i.ToString
            間隔(i).Size = New Size(44, 19)
            間隔(i).Location = New Point(223 + 290 * (i - 1), 26)
            間隔(i).BorderStyle = BorderStyle.Fixed3D
            間隔(i).TextAlign = ContentAlignment.MiddleCenter
            間隔(i).ForeColor = Color.Black
            間隔(i).Text = ""


            lbl_主担当(i) = New Label
            lbl_主担当(i).Name = "lbl_主担当" + i.ToString
            lbl_主担当(i).Size = New Size(43, 19)
            ' Rows are 19 px apart, the same as the label height, so neighbouring rows touch: date
            ' at y 26, charge at y 45, style at y 64, and so on.
            lbl_主担当(i).Location = New Point(3 + 290 * (i - 1), 45)
            lbl_主担当(i).BorderStyle = BorderStyle.Fixed3D
            lbl_主担当(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_主担当(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English"
                    Mess = "Charge"
                Case "中国"
                    Mess = "负责人"
                Case "한국어"
                    Mess = "담당자"
                Case "Deutsch"
                    Mess = "Anklage"
                Case "français"
                    Mess = "Charge"
                Case "日本語"
                    Mess = "担当者"
            End Select
            lbl_主担当(i).Text = Mess
            主担当(i) = New Label
            主担当(i).Name = "主担当" + i.ToString
            主担当(i).Size = New Size(221, 19)
            主担当(i).Location = New Point(46 + 290 * (i - 1), 45)
            主担当(i).BorderStyle = BorderStyle.Fixed3D
            主担当(i).TextAlign = ContentAlignment.MiddleCenter
            主担当(i).ForeColor = Color.Black
            主担当(i).Text = ""

            lbl_スタイル(i) = New Label
            lbl_スタイル(i).Name = "lbl_スタイル" + i.ToString
            ' This caption is 38 px high so it spans two rows: the style value at y = 64 and the S
            ' row at y = 83 beside it.
            lbl_スタイル(i).Size = New Size(43, 38)
            lbl_スタイル(i).Location = New Point(3 + 290 * (i - 1), 64)
            lbl_スタイル(i).BorderStyle = BorderStyle.Fixed3D
            lbl_スタイル(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_スタイル(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English"
                    Mess = "Hairstyle"
                Case "中国"
                    Mess = "发型"
                Case "한국어"
                    Mess = "머리 모양"
                Case "Deutsch"
                    Mess = "Frisur"
                Case "français"
                    Mess = "Coiffure"
                Case "日本語"
                    Mess = "スタイル"
            End Select
            lbl_スタイル(i).Text = Mess
            スタイル(i) = New Label
            スタイル(i).Name = "スタイル" + i.ToString
            スタイル(i).Size = New Size(221, 19)
            スタイル(i).Location = New Point(46 + 290 * (i - 1), 64)
            スタイル(i).BorderStyle = BorderStyle.Fixed3D
            スタイル(i).TextAlign = ContentAlignment.MiddleCenter
            スタイル(i).ForeColor = Color.Black
            スタイル(i).Text = ""

            lbl_S項目(i) = New Label
            ' The control names use レジ rather than the field names. Any lookup by Name must use
            ' these strings, e.g. "lbl_Sレジ1".
            lbl_S項目(i).Name = "lbl_Sレジ" + i.ToString
            ' The S item caption is 26 px wide, x 46 to 72, which is where its value starts. The
            ' amount caption follows at x 191 and the amount value at x 222.
            lbl_S項目(i).Size = New Size(26, 19)
            lbl_S項目(i).Location = New Point(46 + 290 * (i - 1), 83)
            lbl_S項目(i).BorderStyle = BorderStyle.Fixed3D
            lbl_S項目(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_S項目(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English"
                    Mess = "Item"
                Case "中国"
                    Mess = "项目"
                Case "한국어"
                    Mess = "항목"
                Case "Deutsch"
                    Mess = "Artikel"
                Case "français"
                    Mess = "Article"
                Case "日本語"
                    Mess = "レジ"
            End Select
            lbl_S項目(i).Text = Mess
            ' lbl_G項目 reuses the Mess just set for lbl_S項目, so both item captions always read the
            ' same.
            lbl_G項目(i) = New Label
            ' For column 1 this name is "lbl_レジ11", so the G item caption cannot be found under a
            ' name built from lbl_G項目.
            lbl_G項目(i).Name = "lbl_レジ1" + i.ToString
            lbl_G項目(i).Size = New Size(26, 19)
            ' The G row at y 122 repeats the S row's x positions one 38 px caption lower: item
            ' caption at 46, item value at 72, amount caption at 191, amount value at 222.
            lbl_G項目(i).Location = New Point(46 + 290 * (i - 1), 122)
            lbl_G項目(i).BorderStyle = BorderStyle.Fixed3D
            lbl_G項目(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_G項目(i).ForeColor = Color.DarkBlue
            lbl_G項目(i).Text = Mess

            S項目(i) = New Label
            S項目(i).Name = "Sレジ" + i.ToString
            S項目(i).Size = New Size(123, 19)
            S項目(i).Location = New Point(72 + 290 * (i - 1), 83)
            S項目(i).BorderStyle = BorderStyle.Fixed3D
            S項目(i).TextAlign = ContentAlignment.MiddleCenter
            S項目(i).ForeColor = Color.Black
            S項目(i).Text = ""
            lbl_S金額(i) = New Label
            lbl_S金額(i).Name = "lbl_S金額" + i.ToString
            lbl_S金額(i).Size = New Size(31, 19)
            lbl_S金額(i).Location = New Point(191 + 290 * (i - 1), 83)
            lbl_S金額(i).BorderStyle = BorderStyle.Fixed3D
            lbl_S金額(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_S金額(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English"
                    Mess = "Money"
                Case "中国"
                    Mess = "金额"
                Case "한국어"
                    Mess = "금액"
                Case "Deutsch"
                    Mess = "Geldes"
                Case "français"
                    Mess = "argent"
                Case "日本語"
                    Mess = "金額"
            End Select
            lbl_S金額(i).Text = Mess
            ' lbl_G金額 reuses the S amount caption text.
            lbl_G金額(i) = New Label
            lbl_G金額(i).Name = "lbl_G金額" + i.ToString
            lbl_G金額(i).Size = New Size(31, 19)
            lbl_G金額(i).Location = New Point(191 + 290 * (i - 1), 122)
            lbl_G金額(i).BorderStyle = BorderStyle.Fixed3D
            lbl_G金額(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_G金額(i).ForeColor = Color.DarkBlue
            lbl_G金額(i).Text = Mess

            S金額(i) = New Label
            S金額(i).Name = "S金額" + i.ToString
            S金額(i).Size = New Size(45, 19)
            ' S金額 and G金額 end at x 222 + 45 = 267. The interval value, the charge, style,
            ' technique, time and memo values (46 + 221) and the unit captions (248 + 19) share
            ' that same right edge.
            S金額(i).Location = New Point(222 + 290 * (i - 1), 83)
            S金額(i).TextAlign = ContentAlignment.MiddleCenter
            S金額(i).BorderStyle = BorderStyle.Fixed3D
            S金額(i).ForeColor = Color.Black
            S金額(i).Text = ""

            lbl_技術(i) = New Label
            lbl_技術(i).Name = "lbl_技術" + i.ToString
            lbl_技術(i).Size = New Size(43, 38)
            ' This caption also spans two rows: the technique value at y = 103 and the G row at y
            ' = 122.
            lbl_技術(i).Location = New Point(3 + 290 * (i - 1), 103)
            lbl_技術(i).BorderStyle = BorderStyle.Fixed3D
            lbl_技術(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_技術(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English"
                    Mess = "Tech."
                Case "中国"
                    Mess = "技术"
                Case "한국어"
                    Mess = "기술"
                Case "Deutsch"
                    Mess = "Tech."
                Case "français"
                    Mess = "Tech."
                Case "日本語"
                    Mess = "技　術"
            End Select
            lbl_技術(i).Text = Mess
            技術(i) = New Label
            技術(i).Name = "技術" + i.ToString
            技術(i).Size = New Size(221, 19)
            技術(i).Location = New Point(46 + 290 * (i - 1), 103)
            技術(i).BorderStyle = BorderStyle.Fixed3D
            技術(i).TextAlign = ContentAlignment.MiddleCenter
            技術(i).ForeColor = Color.Black
            技術(i).Text = ""
            G項目(i) = New Label
            ' For column 1 this name becomes "レジ11", the prefix "レジ1" followed by the column
            ' number.
            G項目(i).Name = "レジ1" + i.ToString
            G項目(i).Size = New Size(123, 19)
            G項目(i).Location = New Point(72 + 290 * (i - 1), 122)
            G項目(i).BorderStyle = BorderStyle.Fixed3D
            G項目(i).TextAlign = ContentAlignment.MiddleCenter
            G項目(i).ForeColor = Color.Black
            G項目(i).Text = ""
            G金額(i) = New Label
            G金額(i).Name = "G金額" + i.ToString
            G金額(i).Size = New Size(45, 19)
            G金額(i).Location = New Point(222 + 290 * (i - 1), 122)
            G金額(i).BorderStyle = BorderStyle.Fixed3D
            G金額(i).TextAlign = ContentAlignment.MiddleCenter
            G金額(i).ForeColor = Color.Black
            G金額(i).Text = ""

            ' The chemical block starts one row below the G row: 122 + 19 = 141.
            lbl_薬液1(i) = New Label
            lbl_薬液1(i).Name = "lbl_薬液1" + i.ToString
            lbl_薬液1(i).Size = New Size(43, 19)
            lbl_薬液1(i).Location = New Point(3 + 290 * (i - 1), 141)
            lbl_薬液1(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液1(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液1(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English"
                    Mess = "Medic."
                Case "中国"
                    Mess = "药"
                Case "한국어"
                    Mess = "약"
                Case "Deutsch"
                    Mess = "Mediz."
                Case "français"
                    Mess = "Médec."
                Case "日本語"
                    Mess = "薬液"
            End Select
            ' Rows 2 to 8 reuse this Mess with their own digit appended, so in English the eight
            ' captions read "Medic.1" to "Medic.8". Setting Mess again for another caption first
            ' would change all the later rows.
            lbl_薬液1(i).Text = Mess + "1"
            lbl_薬液2(i) = New Label
            lbl_薬液2(i).Name = "lbl_薬液2" + i.ToString
            lbl_薬液2(i).Size = New Size(43, 19)
            lbl_薬液2(i).Location = New Point(3 + 290 * (i - 1), 160)
            lbl_薬液2(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液2(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液2(i).ForeColor = Color.DarkBlue
            lbl_薬液2(i).Text = Mess + "2"
            lbl_薬液3(i) = New Label
            lbl_薬液3(i).Name = "lbl_薬液3" + i.ToString
            lbl_薬液3(i).Size = New Size(43, 19)
            lbl_薬液3(i).Location = New Point(3 + 290 * (i - 1), 179)
            lbl_薬液3(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液3(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液3(i).ForeColor = Color.DarkBlue
            lbl_薬液3(i).Text = Mess + "3"
            lbl_薬液4(i) = New Label
            lbl_薬液4(i).Name = "lbl_薬液4" + i.ToString
            lbl_薬液4(i).Size = New Size(43, 19)
            lbl_薬液4(i).Location = New Point(3 + 290 * (i - 1), 198)
            lbl_薬液4(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液4(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液4(i).ForeColor = Color.DarkBlue
            lbl_薬液4(i).Text = Mess + "4"
            lbl_薬液5(i) = New Label
            lbl_薬液5(i).Name = "lbl_薬液5" + i.ToString
            lbl_薬液5(i).Size = New Size(43, 19)
            lbl_薬液5(i).Location = New Point(3 + 290 * (i - 1), 217)
            lbl_薬液5(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液5(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液5(i).ForeColor = Color.DarkBlue
            lbl_薬液5(i).Text = Mess + "5"
            lbl_薬液6(i) = New Label
            lbl_薬液6(i).Name = "lbl_薬液6" + i.ToString
            lbl_薬液6(i).Size = New Size(43, 19)
            lbl_薬液6(i).Location = New Point(3 + 290 * (i - 1), 236)
            lbl_薬液6(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液6(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液6(i).ForeColor = Color.DarkBlue
            lbl_薬液6(i).Text = Mess + "6"
            lbl_薬液7(i) = New Label
            lbl_薬液7(i).Name = "lbl_薬液7" + i.ToString
            lbl_薬液7(i).Size = New Size(43, 19)
            lbl_薬液7(i).Location = New Point(3 + 290 * (i - 1), 255)
            lbl_薬液7(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液7(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液7(i).ForeColor = Color.DarkBlue
            lbl_薬液7(i).Text = Mess + "7"
            lbl_薬液8(i) = New Label
            lbl_薬液8(i).Name = "lbl_薬液8" + i.ToString
            lbl_薬液8(i).Size = New Size(43, 19)
            lbl_薬液8(i).Location = New Point(3 + 290 * (i - 1), 274)
            lbl_薬液8(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液8(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液8(i).ForeColor = Color.DarkBlue
            lbl_薬液8(i).Text = Mess + "8"
            薬液1(i) = New Label
            薬液1(i).Name = "薬液1" + i.ToString
            薬液1(i).Size = New Size(176, 19)
            薬液1(i).Location = New Point(46 + 290 * (i - 1), 141)
            薬液1(i).BorderStyle = BorderStyle.Fixed3D
            薬液1(i).TextAlign = ContentAlignment.MiddleCenter
            薬液1(i).ForeColor = Color.Black
            薬液1(i).Text = ""
            薬液2(i) = New Label
            薬液2(i).Name = "薬液2" + i.ToString
            薬液2(i).Size = New Size(176, 19)
            薬液2(i).Location = New Point(46 + 290 * (i - 1), 160)
            薬液2(i).BorderStyle = BorderStyle.Fixed3D
            薬液2(i).TextAlign = ContentAlignment.MiddleCenter
            薬液2(i).ForeColor = Color.Black
            薬液2(i).Text = ""
            薬液3(i) = New Label
            薬液3(i).Name = "薬液3" + i.ToString
            薬液3(i).Size = New Size(176, 19)
            薬液3(i).Location = New Point(46 + 290 * (i - 1), 179)
            薬液3(i).BorderStyle = BorderStyle.Fixed3D
            薬液3(i).TextAlign = ContentAlignment.MiddleCenter
            薬液3(i).ForeColor = Color.Black
            薬液3(i).Text = ""
            薬液4(i) = New Label
            薬液4(i).Name = "薬液4" + i.ToString
            薬液4(i).Size = New Size(176, 19)
            薬液4(i).Location = New Point(46 + 290 * (i - 1), 198)
            薬液4(i).BorderStyle = BorderStyle.Fixed3D
            薬液4(i).TextAlign = ContentAlignment.MiddleCenter
            薬液4(i).ForeColor = Color.Black
            薬液4(i).Text = ""
            薬液5(i) = New Label
            薬液5(i).Name = "薬液5" + i.ToString
            薬液5(i).Size = New Size(176, 19)
            薬液5(i).Location = New Point(46 + 290 * (i - 1), 217)
            薬液5(i).BorderStyle = BorderStyle.Fixed3D
            薬液5(i).TextAlign = ContentAlignment.MiddleCenter
            薬液5(i).ForeColor = Color.Black
            薬液5(i).Text = ""
            薬液6(i) = New Label
            薬液6(i).Name = "薬液6" + i.ToString
            薬液6(i).Size = New Size(176, 19)
            薬液6(i).Location = New Point(46 + 290 * (i - 1), 236)
            薬液6(i).BorderStyle = BorderStyle.Fixed3D
            薬液6(i).TextAlign = ContentAlignment.MiddleCenter
            薬液6(i).ForeColor = Color.Black
            薬液6(i).Text = ""
            薬液7(i) = New Label
            薬液7(i).Name = "薬液7" + i.ToString
            薬液7(i).Size = New Size(176, 19)
            薬液7(i).Location = New Point(46 + 290 * (i - 1), 255)
            薬液7(i).BorderStyle = BorderStyle.Fixed3D
            薬液7(i).TextAlign = ContentAlignment.MiddleCenter
            薬液7(i).ForeColor = Color.Black
            薬液7(i).Text = ""
            薬液8(i) = New Label
            薬液8(i).Name = "薬液8" + i.ToString
            薬液8(i).Size = New Size(176, 19)
            薬液8(i).Location = New Point(46 + 290 * (i - 1), 274)
            薬液8(i).BorderStyle = BorderStyle.Fixed3D
            薬液8(i).TextAlign = ContentAlignment.MiddleCenter
            薬液8(i).ForeColor = Color.Black
            薬液8(i).Text = ""
            薬液量1(i) = New Label
            薬液量1(i).Name = "薬液量1" + i.ToString
            薬液量1(i).Size = New Size(26, 19)
            薬液量1(i).Location = New Point(222 + 290 * (i - 1), 141)
            薬液量1(i).BorderStyle = BorderStyle.Fixed3D
            薬液量1(i).TextAlign = ContentAlignment.MiddleCenter
            薬液量1(i).ForeColor = Color.Black
            薬液量1(i).Text = ""
            薬液量2(i) = New Label
            薬液量2(i).Name = "薬液量2" + i.ToString
            薬液量2(i).Size = New Size(26, 19)
            薬液量2(i).Location = New Point(222 + 290 * (i - 1), 160)
            薬液量2(i).BorderStyle = BorderStyle.Fixed3D
            薬液量2(i).TextAlign = ContentAlignment.MiddleCenter
            薬液量2(i).ForeColor = Color.Black
            薬液量2(i).Text = ""
            薬液量3(i) = New Label
            薬液量3(i).Name = "薬液量3" + i.ToString
            薬液量3(i).Size = New Size(26, 19)
            薬液量3(i).Location = New Point(222 + 290 * (i - 1), 179)
            薬液量3(i).BorderStyle = BorderStyle.Fixed3D
            薬液量3(i).TextAlign = ContentAlignment.MiddleCenter
            薬液量3(i).ForeColor = Color.Black
            薬液量3(i).Text = ""
            薬液量4(i) = New Label
            薬液量4(i).Name = "薬液量4" + i.ToString
            薬液量4(i).Size = New Size(26, 19)
            薬液量4(i).Location = New Point(222 + 290 * (i - 1), 198)
            薬液量4(i).BorderStyle = BorderStyle.Fixed3D
            薬液量4(i).TextAlign = ContentAlignment.MiddleCenter
            薬液量4(i).ForeColor = Color.Black
            薬液量4(i).Text = ""
            薬液量5(i) = New Label
            薬液量5(i).Name = "薬液量5" + i.ToString
            薬液量5(i).Size = New Size(26, 19)
            薬液量5(i).Location = New Point(222 + 290 * (i - 1), 217)
            薬液量5(i).BorderStyle = BorderStyle.Fixed3D
            薬液量5(i).TextAlign = ContentAlignment.MiddleCenter
            薬液量5(i).ForeColor = Color.Black
            薬液量5(i).Text = ""
            薬液量6(i) = New Label
            薬液量6(i).Name = "薬液量6" + i.ToString
            薬液量6(i).Size = New Size(26, 19)
            薬液量6(i).Location = New Point(222 + 290 * (i - 1), 236)
            薬液量6(i).BorderStyle = BorderStyle.Fixed3D
            薬液量6(i).TextAlign = ContentAlignment.MiddleCenter
            薬液量6(i).ForeColor = Color.Black
            薬液量6(i).Text = ""
            薬液量7(i) = New Label
            薬液量7(i).Name = "薬液量7" + i.ToString
            薬液量7(i).Size = New Size(26, 19)
            薬液量7(i).Location = New Point(222 + 290 * (i - 1), 255)
            薬液量7(i).BorderStyle = BorderStyle.Fixed3D
            薬液量7(i).TextAlign = ContentAlignment.MiddleCenter
            薬液量7(i).ForeColor = Color.Black
            薬液量7(i).Text = ""
            薬液量8(i) = New Label
            薬液量8(i).Name = "薬液量8" + i.ToString
            薬液量8(i).Size = New Size(26, 19)
            薬液量8(i).Location = New Point(222 + 290 * (i - 1), 274)
            薬液量8(i).BorderStyle = BorderStyle.Fixed3D
            薬液量8(i).TextAlign = ContentAlignment.MiddleCenter
            薬液量8(i).ForeColor = Color.Black
            薬液量8(i).Text = ""
            ' The unit is chosen once and shared by all eight amount unit captions in the column.
            Select Case My.Settings.Language
                Case "English"
                    Mess = "oz"
                Case "中国"
                    Mess = "克"
                Case "한국어"
                    Mess = "g"
                Case "Deutsch"
                    Mess = "cL"
                Case "français"
                    Mess = "cL"
                Case "日本語"
                    Mess = "g"
            End Select
            ' Each unit caption sits right after its 26 px amount field: 222 + 26 = 248.
            lbl_薬液量1(i) = New Label
            lbl_薬液量1(i).Name = "lbl_薬液量1" + i.ToString
            ' Each unit caption is 19 px square and spans x 248 to 267, closing the row at the
            ' shared right edge.
            lbl_薬液量1(i).Size = New Size(19, 19)
            lbl_薬液量1(i).Location = New Point(248 + 290 * (i - 1), 141)
            lbl_薬液量1(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量1(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量1(i).ForeColor = Color.DarkBlue
            lbl_薬液量1(i).Text = Mess
            lbl_薬液量2(i) = New Label
            lbl_薬液量2(i).Name = "lbl_薬液量2" + i.ToString
            lbl_薬液量2(i).Size = New Size(19, 19)
            lbl_薬液量2(i).Location = New Point(248 + 290 * (i - 1), 160)
            lbl_薬液量2(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量2(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量2(i).ForeColor = Color.DarkBlue
            lbl_薬液量2(i).Text = Mess
            lbl_薬液量3(i) = New Label
            lbl_薬液量3(i).Name = "lbl_薬液量3" + i.ToString
            lbl_薬液量3(i).Size = New Size(19, 19)
            lbl_薬液量3(i).Location = New Point(248 + 290 * (i - 1), 179)
            lbl_薬液量3(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量3(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量3(i).ForeColor = Color.DarkBlue
            lbl_薬液量3(i).Text = Mess
            lbl_薬液量4(i) = New Label
            lbl_薬液量4(i).Name = "lbl_薬液量4" + i.ToString
            lbl_薬液量4(i).Size = New Size(19, 19)
            lbl_薬液量4(i).Location = New Point(248 + 290 * (i - 1), 198)
            lbl_薬液量4(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量4(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量4(i).ForeColor = Color.DarkBlue
            lbl_薬液量4(i).Text = Mess
            lbl_薬液量5(i) = New Label
            lbl_薬液量5(i).Name = "lbl_薬液量5" + i.ToString
            lbl_薬液量5(i).Size = New Size(19, 19)
            lbl_薬液量5(i).Location = New Point(248 + 290 * (i - 1), 217)
            lbl_薬液量5(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量5(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量5(i).ForeColor = Color.DarkBlue
            lbl_薬液量5(i).Text = Mess
            lbl_薬液量6(i) = New Label
            lbl_薬液量6(i).Name = "lbl_薬液量6" + i.ToString
            lbl_薬液量6(i).Size = New Size(19, 19)
            lbl_薬液量6(i).Location = New Point(248 + 290 * (i - 1), 236)
            lbl_薬液量6(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量6(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量6(i).ForeColor = Color.DarkBlue
            lbl_薬液量6(i).Text = Mess
            lbl_薬液量7(i) = New Label
            lbl_薬液量7(i).Name = "lbl_薬液量7" + i.ToString
            lbl_薬液量7(i).Size = New Size(19, 19)
            lbl_薬液量7(i).Location = New Point(248 + 290 * (i - 1), 255)
            lbl_薬液量7(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量7(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量7(i).ForeColor = Color.DarkBlue
            lbl_薬液量7(i).Text = Mess
            lbl_薬液量8(i) = New Label
            lbl_薬液量8(i).Name = "lbl_薬液量8" + i.ToString
            lbl_薬液量8(i).Size = New Size(19, 19)
            lbl_薬液量8(i).Location = New Point(248 + 290 * (i - 1), 274)
            lbl_薬液量8(i).BorderStyle = BorderStyle.Fixed3D
            lbl_薬液量8(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_薬液量8(i).ForeColor = Color.DarkBlue
            lbl_薬液量8(i).Text = Mess
            ' パート1 to パート6 are the DarkBlue captions of the part rows, and 施術1 to 施術6 hold the
            ' values beside them.
            Select Case My.Settings.Language
                Case "English"
                    Mess = "Part"
                Case "中国"
                    Mess = "部分"
                Case "한국어"
                    Mess = "파트"
                Case "Deutsch"
                    Mess = "Teil"
                Case "français"
                    Mess = "Partie"
                Case "日本語"
                    Mess = "パート"
            End Select

            パート1(i) = New Label
            パート1(i).Name = "パート1" + i.ToString
            パート1(i).Size = New Size(69, 19)
            パート1(i).Location = New Point(3 + 290 * (i - 1), 293)
            パート1(i).BorderStyle = BorderStyle.Fixed3D
            パート1(i).TextAlign = ContentAlignment.MiddleCenter
            パート1(i).ForeColor = Color.DarkBlue
            パート1(i).Text = Mess + "1"
            パート2(i) = New Label
            パート2(i).Name = "パート2" + i.ToString
            パート2(i).Size = New Size(69, 19)
            パート2(i).Location = New Point(3 + 290 * (i - 1), 312)
            パート2(i).BorderStyle = BorderStyle.Fixed3D
            パート2(i).TextAlign = ContentAlignment.MiddleCenter
            パート2(i).ForeColor = Color.DarkBlue
            パート2(i).Text = Mess + "2"
            パート3(i) = New Label
            パート3(i).Name = "パート3" + i.ToString
            パート3(i).Size = New Size(69, 19)
            パート3(i).Location = New Point(3 + 290 * (i - 1), 331)
            パート3(i).BorderStyle = BorderStyle.Fixed3D
            パート3(i).TextAlign = ContentAlignment.MiddleCenter
            パート3(i).ForeColor = Color.DarkBlue
            パート3(i).Text = Mess + "3"
            パート4(i) = New Label
            パート4(i).Name = "パート4" + i.ToString
            パート4(i).Size = New Size(69, 19)
            パート4(i).Location = New Point(3 + 290 * (i - 1), 350)
            パート4(i).TextAlign = ContentAlignment.MiddleCenter
            パート4(i).BorderStyle = BorderStyle.Fixed3D
            パート4(i).ForeColor = Color.DarkBlue
            パート4(i).Text = Mess + "4"
            パート5(i) = New Label
            パート5(i).Name = "パート5" + i.ToString
            パート5(i).Size = New Size(69, 19)
            パート5(i).Location = New Point(3 + 290 * (i - 1), 369)
            パート5(i).TextAlign = ContentAlignment.MiddleCenter
            パート5(i).BorderStyle = BorderStyle.Fixed3D
            パート5(i).ForeColor = Color.DarkBlue
            パート5(i).Text = Mess + "5"
            パート6(i) = New Label
            パート6(i).Name = "パート6" + i.ToString
            パート6(i).Size = New Size(69, 19)
            パート6(i).Location = New Point(3 + 290 * (i - 1), 388)
            パート6(i).TextAlign = ContentAlignment.MiddleCenter
            パート6(i).BorderStyle = BorderStyle.Fixed3D
            パート6(i).ForeColor = Color.DarkBlue
            パート6(i).Text = Mess + "6"

            施術1(i) = New Label
            施術1(i).Name = "施術1" + i.ToString
            施術1(i).Size = New Size(197, 19)
            施術1(i).Location = New Point(72 + 290 * (i - 1), 293)
            施術1(i).BorderStyle = BorderStyle.Fixed3D
            施術1(i).TextAlign = ContentAlignment.MiddleCenter
            施術1(i).ForeColor = Color.Black
            施術1(i).Text = ""
            施術2(i) = New Label
            施術2(i).Name = "施術2" + i.ToString
            施術2(i).Size = New Size(197, 19)
            施術2(i).Location = New Point(72 + 290 * (i - 1), 312)
            施術2(i).BorderStyle = BorderStyle.Fixed3D
            施術2(i).TextAlign = ContentAlignment.MiddleCenter
            施術2(i).ForeColor = Color.Black
            施術2(i).Text = ""

            施術3(i) = New Label
            施術3(i).Name = "施術3" + i.ToString
            施術3(i).Size = New Size(197, 19)
            施術3(i).Location = New Point(72 + 290 * (i - 1), 331)
            施術3(i).BorderStyle = BorderStyle.Fixed3D
            施術3(i).TextAlign = ContentAlignment.MiddleCenter
            施術3(i).ForeColor = Color.Black
            施術3(i).Text = ""

            施術4(i) = New Label
            施術4(i).Name = "施術4" + i.ToString
            施術4(i).Size = New Size(197, 19)
            施術4(i).Location = New Point(72 + 290 * (i - 1), 350)
            施術4(i).BorderStyle = BorderStyle.Fixed3D
            施術4(i).TextAlign = ContentAlignment.MiddleCenter
            施術4(i).ForeColor = Color.Black
            施術4(i).Text = ""

            施術5(i) = New Label
            施術5(i).Name = "施術5" + i.ToString
            施術5(i).Size = New Size(197, 19)
            施術5(i).Location = New Point(72 + 290 * (i - 1), 369)
            施術5(i).BorderStyle = BorderStyle.Fixed3D
            施術5(i).TextAlign = ContentAlignment.MiddleCenter
            施術5(i).ForeColor = Color.Black
            施術5(i).Text = ""
            施術6(i) = New Label
            施術6(i).Name = "施術6" + i.ToString
            施術6(i).Size = New Size(197, 19)
            施術6(i).Location = New Point(72 + 290 * (i - 1), 388)
            施術6(i).BorderStyle = BorderStyle.Fixed3D
            施術6(i).TextAlign = ContentAlignment.MiddleCenter
            施術6(i).ForeColor = Color.Black
            施術6(i).Text = ""
            ' The rows run at 19 px steps from y = 26 to 388. Time starts at 407 and is 35 px
            ' high; memo follows at 407 + 35 = 442 and is 60 px high.
            lbl_タイム(i) = New Label
            lbl_タイム(i).Name = "lbl_タイム" + i.ToString
            lbl_タイム(i).Size = New Size(43, 35)
            lbl_タイム(i).Location = New Point(3 + 290 * (i - 1), 407)
            lbl_タイム(i).BorderStyle = BorderStyle.Fixed3D
            lbl_タイム(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_タイム(i).ForeColor = Color.DarkBlue
            Select Case My.Settings.Language
                Case "English"
                    Mess = "Time"
                Case "中国"
                    Mess = "时间"
                Case "한국어"
                    Mess = "시간"
                Case "Deutsch"
                    Mess = "Zeit"
                Case "français"
                    Mess = "Temps"
                Case "日本語"
                    Mess = "タイム"
            End Select
            lbl_タイム(i).Text = Mess
            タイム(i) = New Label
            タイム(i).Name = "タイム" + i.ToString
            タイム(i).Size = New Size(221, 35)
            タイム(i).Location = New Point(46 + 290 * (i - 1), 407)
            タイム(i).BorderStyle = BorderStyle.Fixed3D
            タイム(i).ForeColor = Color.Black
            タイム(i).Text = ""
            Select Case My.Settings.Language
                Case "English"
                    Mess = "Memo"
                Case "中国"
                    Mess = "笔记"
                Case "한국어"
                    Mess = "메모"
                Case "Deutsch"
                    Mess = "Merkzettel"
                Case "français"
                    Mess = "Mémorandum"
                Case "日本語"
                    Mess = "メ モ"
            End Select
            lbl_メモ(i) = New Label
            lbl_メモ(i).Name = "lbl_メモ" + i.ToString
            ' The memo row ends at y 442 + 60 = 502, the bottom of the label area in each column.
            lbl_メモ(i).Size = New Size(43, 60)
            lbl_メモ(i).Location = New Point(3 + 290 * (i - 1), 442)
            lbl_メモ(i).BorderStyle = BorderStyle.Fixed3D
            lbl_メモ(i).TextAlign = ContentAlignment.MiddleCenter
            lbl_メモ(i).ForeColor = Color.DarkBlue
            lbl_メモ(i).Text = Mess
            メモ(i) = New Label
            メモ(i).Name = "メモ" + i.ToString
            メモ(i).Size = New Size(221, 60)
            メモ(i).Location = New Point(46 + 290 * (i - 1), 442)
            メモ(i).BorderStyle = BorderStyle.Fixed3D
            メモ(i).ForeColor = Color.Black
            メモ(i).Text = ""

            ' Column 1 photo boxes get a 3D border and the other columns a flat one, marking the
            ' only column that accepts drops.
            PB1(i) = New PictureBox
            PB1(i).Name = "PB1" + i.ToString
            PB1(i).Size = New Size(45, 45)
            ' The photo row's vertical position comes from M_設定.PB_Top, so moving the photos means
            ' changing that value. The underline strips follow it through utp.
            PB1(i).Location = New Point(2 + 290 * (i - 1), M_設定.PB_Top)
            If i = 1 Then
                PB1(i).BorderStyle = BorderStyle.Fixed3D
            Else
                PB1(i).BorderStyle = BorderStyle.FixedSingle
            End If
            ' Zoom scales each photo to fit inside 45 × 45 px and keeps its aspect ratio, so wide
            ' or tall images leave empty bands.
            PB1(i).SizeMode = PictureBoxSizeMode.Zoom
            ' One handler serves all six columns of a slot. It finds the column by comparing
            ' sender with each array entry.
            AddHandler PB1(i).Click, AddressOf PB1_Click
            ' The drop handlers are attached in every column, but AllowDrop is set only on column
            ' 1 at the end of Load. Since a PictureBox raises DragEnter and DragDrop only while
            ' AllowDrop is True, only PB1(1) ever receives them.
            AddHandler PB1(i).DragDrop, AddressOf PB1_DragDrop
            AddHandler PB1(i).DragEnter, AddressOf PB1_DragEnter


            ' Each photo starts where the previous one ends: 2 + 45 = 47. The six photos therefore
            ' fill x 2 to 272 with no gap.
            PB2(i) = New PictureBox
            PB2(i).Name = "PB2" + i.ToString
            PB2(i).Size = New Size(45, 45)
            PB2(i).Location = New Point(47 + 290 * (i - 1), M_設定.PB_Top)
            If i = 1 Then
                PB2(i).BorderStyle = BorderStyle.Fixed3D
            Else
                PB2(i).BorderStyle = BorderStyle.FixedSingle
            End If
            PB2(i).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB2(i).Click, AddressOf PB2_Click
            AddHandler PB2(i).DragDrop, AddressOf PB2_DragDrop
            AddHandler PB2(i).DragEnter, AddressOf PB2_DragEnter


            PB3(i) = New PictureBox
            PB3(i).Name = "PB3" + i.ToString
            PB3(i).Size = New Size(45, 45)
            PB3(i).Location = New Point(92 + 290 * (i - 1), M_設定.PB_Top)
            If i = 1 Then
                PB3(i).BorderStyle = BorderStyle.Fixed3D
            Else
                PB3(i).BorderStyle = BorderStyle.FixedSingle
            End If
            PB3(i).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB3(i).Click, AddressOf PB3_Click
            AddHandler PB3(i).DragDrop, AddressOf PB3_DragDrop
            AddHandler PB3(i).DragEnter, AddressOf PB3_DragEnter


            PB4(i) = New PictureBox
            PB4(i).Name = "PB4" + i.ToString
            PB4(i).Size = New Size(45, 45)
            PB4(i).Location = New Point(137 + 290 * (i - 1), M_設定.PB_Top)
            If i = 1 Then
                PB4(i).BorderStyle = BorderStyle.Fixed3D
            Else
                PB4(i).BorderStyle = BorderStyle.FixedSingle
            End If
            PB4(i).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB4(i).Click, AddressOf PB4_Click
            AddHandler PB4(i).DragDrop, AddressOf PB4_DragDrop
            AddHandler PB4(i).DragEnter, AddressOf PB4_DragEnter

            PB5(i) = New PictureBox
            PB5(i).Name = "PB5" + i.ToString
            PB5(i).Size = New Size(45, 45)
            PB5(i).Location = New Point(182 + 290 * (i - 1), M_設定.PB_Top)
            If i = 1 Then
                PB5(i).BorderStyle = BorderStyle.Fixed3D
            Else
                PB5(i).BorderStyle = BorderStyle.FixedSingle
            End If
            PB5(i).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB5(i).Click, AddressOf PB5_Click
            AddHandler PB5(i).DragDrop, AddressOf PB5_DragDrop
            AddHandler PB5(i).DragEnter, AddressOf PB5_DragEnter


            PB6(i) = New PictureBox
            PB6(i).Name = "PB6" + i.ToString
            PB6(i).Size = New Size(45, 45)
            PB6(i).Location = New Point(227 + 290 * (i - 1), M_設定.PB_Top)
            PB6(i).Visible = True
            If i = 1 Then
                PB6(i).BorderStyle = BorderStyle.Fixed3D
            Else
                PB6(i).BorderStyle = BorderStyle.FixedSingle
            End If
            PB6(i).SizeMode = PictureBoxSizeMode.Zoom
            AddHandler PB6(i).Click, AddressOf PB6_Click
            AddHandler PB6(i).DragDrop, AddressOf PB6_DragDrop
            AddHandler PB6(i).DragEnter, AddressOf PB6_DragEnter

            ' Strips are built for every column because clicks, unlike drops, work in all six
            ' columns and mark the strip of whichever column was clicked.
            UL1(i) = New PictureBox
            UL1(i).Name = "UL1" + i.ToString
            UL1(i).Size = New Size(45, 5)
            UL1(i).Location = New Point(2 + 290 * (i - 1), utp)
            ' A strip has no image and no border, so its only visible mark is its BackColor. The
            ' click handlers set it to Blue, and Inpスタイル.ULColorIvory resets the strips first.
            UL1(i).BorderStyle = BorderStyle.None


            UL2(i) = New PictureBox
            UL2(i).Name = "UL2" + i.ToString
            UL2(i).Size = New Size(45, 5)
            UL2(i).Location = New Point(47 + 290 * (i - 1), utp)
            UL2(i).BorderStyle = BorderStyle.None


            UL3(i) = New PictureBox
            UL3(i).Name = "UL3" + i.ToString
            UL3(i).Size = New Size(45, 5)
            UL3(i).Location = New Point(92 + 290 * (i - 1), utp)
            UL3(i).BorderStyle = BorderStyle.None


            UL4(i) = New PictureBox
            UL4(i).Name = "UL4" + i.ToString
            UL4(i).Size = New Size(45, 5)
            UL4(i).Location = New Point(137 + 290 * (i - 1), utp)
            UL4(i).BorderStyle = BorderStyle.None


            UL5(i) = New PictureBox
            UL5(i).Name = "UL5" + i.ToString
            UL5(i).Size = New Size(45, 5)
            UL5(i).Location = New Point(182 + 290 * (i - 1), utp)
            UL5(i).BorderStyle = BorderStyle.None

            UL6(i) = New PictureBox
            UL6(i).Name = "UL6" + i.ToString
            UL6(i).Size = New Size(45, 5)
            UL6(i).Location = New Point(227 + 290 * (i - 1), utp)
            UL6(i).BorderStyle = BorderStyle.None

            ' DoEvents runs once per column so the window keeps painting while roughly 80 controls
            ' per column are built.
            My.Application.DoEvents()

        Next i

        ' Slot 0 of each array is passed along as Nothing. Only slots 1 to 6 become controls.
        Me.Controls.AddRange(lbl_日付)
        Me.Controls.AddRange(lbl_間隔)
        Me.Controls.AddRange(lbl_主担当)
        Me.Controls.AddRange(lbl_スタイル)
        Me.Controls.AddRange(lbl_S項目)
        Me.Controls.AddRange(lbl_S金額)
        Me.Controls.AddRange(lbl_技術)
        Me.Controls.AddRange(lbl_G項目)
        Me.Controls.AddRange(lbl_G金額)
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
        Me.Controls.AddRange(lbl_パート1)
        Me.Controls.AddRange(lbl_パート2)
        Me.Controls.AddRange(lbl_パート3)
        Me.Controls.AddRange(lbl_パート4)
        Me.Controls.AddRange(lbl_パート5)
        Me.Controls.AddRange(lbl_パート6)
        Me.Controls.AddRange(lbl_施術1)
        Me.Controls.AddRange(lbl_施術2)
        Me.Controls.AddRange(lbl_施術3)
        Me.Controls.AddRange(lbl_施術4)
        Me.Controls.AddRange(lbl_施術5)
        Me.Controls.AddRange(lbl_施術6)
        Me.Controls.AddRange(lbl_タイム)
        Me.Controls.AddRange(lbl_メモ)

        ' Caption arrays are added before value arrays. A WinForms control added earlier sits
        ' higher in the z-order, so a caption is drawn above any value it overlaps, such as
        ' lbl_S金額 (x 191 to 222) over the right end of S項目 (x 72 to 195).
        Me.Controls.AddRange(P日付)
        Me.Controls.AddRange(間隔)
        Me.Controls.AddRange(主担当)
        Me.Controls.AddRange(スタイル)
        Me.Controls.AddRange(S項目)
        Me.Controls.AddRange(S金額)
        Me.Controls.AddRange(技術)
        Me.Controls.AddRange(G項目)
        Me.Controls.AddRange(G金額)
        Me.Controls.AddRange(薬液1)
        Me.Controls.AddRange(薬液2)
        Me.Controls.AddRange(薬液3)
        Me.Controls.AddRange(薬液4)
        Me.Controls.AddRange(薬液5)
        Me.Controls.AddRange(薬液6)
        Me.Controls.AddRange(薬液7)
        Me.Controls.AddRange(薬液8)
        Me.Controls.AddRange(薬液量1)
        Me.Controls.AddRange(薬液量2)
        Me.Controls.AddRange(薬液量3)
        Me.Controls.AddRange(薬液量4)
        Me.Controls.AddRange(薬液量5)
        Me.Controls.AddRange(薬液量6)
        Me.Controls.AddRange(薬液量7)
        Me.Controls.AddRange(薬液量8)
        Me.Controls.AddRange(パート1)
        Me.Controls.AddRange(パート2)
        Me.Controls.AddRange(パート3)
        Me.Controls.AddRange(パート4)
        Me.Controls.AddRange(パート5)
        Me.Controls.AddRange(パート6)
        Me.Controls.AddRange(施術1)
        Me.Controls.AddRange(施術2)
        Me.Controls.AddRange(施術3)
        Me.Controls.AddRange(施術4)
        Me.Controls.AddRange(施術5)
        Me.Controls.AddRange(施術6)
        Me.Controls.AddRange(タイム)
        Me.Controls.AddRange(メモ)

        ' The photo boxes and strips are added after every label. If M_設定.PB_Top puts the photo
        ' row over any label, that label is drawn above the photo.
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
        ' Each of these arrays has only slot 0, which this method leaves as Nothing, so these two
        ' calls add no controls.
        Me.Controls.AddRange(Turn_L)
        Me.Controls.AddRange(Turn_R)
        ' Passing False resumes layout without laying out the controls at once. Every control
        ' already has a fixed Location and Size.
        Me.ResumeLayout(False)

        ' This DoEvents lets the newly added controls paint before the drop settings below and
        ' before Load returns.
        My.Application.DoEvents()

        ' Only column 1, the latest record, accepts dropped files. Columns 2 to 6 can be viewed
        ' and clicked but never changed by dropping.
        PB1(1).AllowDrop = True
        PB2(1).AllowDrop = True
        PB3(1).AllowDrop = True
        PB4(1).AllowDrop = True
        PB5(1).AllowDrop = True
        PB6(1).AllowDrop = True

    End Sub

    ''' <summary>
    ''' Opens Inpスタイル on the clicked photo of slot 1 in any of the six columns. The handler finds
    ''' the column, passes Inpスタイル the form name, box name and image, shows its buttons, widens this
    ''' panel if it is collapsed and marks the photo's underline strip. PB2_Click to PB6_Click do
    ''' the same for the other slots.
    ''' </summary>
    Private Sub PB1_Click(sender As Object, e As EventArgs)


        ' idx stays 0 when the sender is not one of PB1(1) to PB1(6). In that case Inpスタイル is
        ' still shown, but none of its fields change.
        Dim idx As Integer = 0
        Dim i As Integer
        'クリックされたのは何番目のPictureBoxか調べる

        For i = 1 To PB1.Length - 1
            ' The comparison is by object reference, so idx stays 0 only for a sender that is not
            ' in PB1.
            If PB1(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        ' Inpスタイル is shown even before the column is known. Its fields are filled only when idx >
        ' 0.
        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        ' DoEvents lets Inpスタイル paint in front before its fields are changed below.
        My.Application.DoEvents()
        If idx > 0 Then
            ' Inpスタイル receives the form name and the box name, e.g. "PB11" for PB1 in column 1.
            ' Renaming this form or the PB controls changes what Inpスタイル receives.
            Inpスタイル.orgFrm.Text = Me.Name
            Inpスタイル.orgPB.Text = PB1(idx).Name
            ' The same Image object is handed over, not a copy. An empty slot passes Nothing, so
            ' Inpスタイル shows an empty picture.
            Inpスタイル.PB.Image = PB1(idx).Image
            ' This handler sets these four buttons visible but never hides them. They keep that
            ' state for later uses of Inpスタイル until other code changes them.
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.クリア.Visible = True
            Inpスタイル.dataform表示.Visible = True
            ' Show on a form that is already visible just keeps it shown. All the fields above are
            ' set before this call.
            Inpスタイル.Show()
            ' Clicking any photo while collapsed widens the panel first. frgRireki is set before
            ' the call so that 履歴_Click, which tests the flag at its end, brings Inpスタイル back in
            ' front of the widened panel.
            If History.Text = "1-5" Then
                ' This handler only ever sets the flag to True. 履歴_Click reads it after widening
                ' to decide whether to raise Inpスタイル again.
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            ' All underline strips are reset before one is turned blue, so only the clicked
            ' photo's strip is marked.
            Inpスタイル.ULColorIvory()
            ' idx picks the column, so a click on slot 1 of column 4 turns UL1(4), at x 2 + 290 ×
            ' 3 = 872, blue.
            UL1(idx).BackColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PB1_Click for photo slot 2. It passes the PB2 box name, such as "PB21" for
    ''' column 1, and marks UL2 of the clicked column.
    ''' </summary>
    Private Sub PB2_Click(sender As Object, e As EventArgs)
        Dim idx As Integer = 0
        Dim i As Integer
        'クリックされたのは何番目のPictureBoxか調べる
        For i = 1 To PB2.Length - 1
            If PB2(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        My.Application.DoEvents()
        If idx > 0 Then
            Inpスタイル.orgFrm.Text = Me.Name
            Inpスタイル.orgPB.Text = PB2(idx).Name
            Inpスタイル.PB.Image = PB2(idx).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            Inpスタイル.ULColorIvory()
            UL2(idx).BackColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Same as PB1_Click for slot 3, but in a different order. When a column matches, BringToFront
    ''' and DoEvents come after the strip is marked, and Show runs a third time. When idx is 0,
    ''' Inpスタイル is shown but not brought to front.
    ''' </summary>
    Private Sub PB3_Click(sender As Object, e As EventArgs)
        Dim idx As Integer = 0
        Dim i As Integer
        'クリックされたのは何番目のPictureBoxか調べる
        For i = 1 To PB3.Length - 1
            If PB3(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        Inpスタイル.Show()
        If idx > 0 Then
            Inpスタイル.orgFrm.Text = Me.Name
            Inpスタイル.orgPB.Text = PB3(idx).Name
            Inpスタイル.PB.Image = PB3(idx).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            Inpスタイル.ULColorIvory()
            UL3(idx).BackColor = Color.Blue
            Inpスタイル.BringToFront()
            My.Application.DoEvents()

            Inpスタイル.Show()
        End If

    End Sub

    ''' <summary>
    ''' Same steps as PB1_Click for photo slot 4. It passes the PB4 box name and marks UL4 of the
    ''' clicked column, at x 137 + 290 × (column − 1).
    ''' </summary>
    Private Sub PB4_Click(sender As Object, e As EventArgs)
        Dim idx As Integer = 0
        Dim i As Integer
        'クリックされたのは何番目のPictureBoxか調べる
        For i = 1 To PB4.Length - 1
            If PB4(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        My.Application.DoEvents()
        If idx > 0 Then
            Inpスタイル.orgFrm.Text = Me.Name
            Inpスタイル.orgPB.Text = PB4(idx).Name
            Inpスタイル.PB.Image = PB4(idx).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            Inpスタイル.ULColorIvory()
            UL4(idx).BackColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PB1_Click for photo slot 5. It passes the PB5 box name and marks UL5 of the
    ''' clicked column, at x 182 + 290 × (column − 1).
    ''' </summary>
    Private Sub PB5_Click(sender As Object, e As EventArgs)
        Dim idx As Integer = 0
        Dim i As Integer
        'クリックされたのは何番目のPictureBoxか調べる
        For i = 1 To PB5.Length - 1
            If PB5(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        My.Application.DoEvents()
        If idx > 0 Then
            Inpスタイル.orgFrm.Text = Me.Name
            Inpスタイル.orgPB.Text = PB5(idx).Name
            Inpスタイル.PB.Image = PB5(idx).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            Inpスタイル.ULColorIvory()
            UL5(idx).BackColor = Color.Blue
        End If
    End Sub


    ''' <summary>
    ''' Same steps as PB1_Click for photo slot 6. It passes the PB6 box name and marks UL6 of the
    ''' clicked column, at x 227 + 290 × (column − 1), the last strip in each column.
    ''' </summary>
    Private Sub PB6_Click(sender As Object, e As EventArgs)
        Dim idx As Integer = 0
        Dim i As Integer
        'クリックされたのは何番目のPictureBoxか調べる
        For i = 1 To PB6.Length - 1
            If PB6(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        Inpスタイル.Show()
        Inpスタイル.BringToFront()
        My.Application.DoEvents()
        If idx > 0 Then
            Inpスタイル.orgFrm.Text = Me.Name
            Inpスタイル.orgPB.Text = PB6(idx).Name
            Inpスタイル.PB.Image = PB6(idx).Image
            Inpスタイル.READ.Visible = True
            Inpスタイル.SAVE.Visible = True
            Inpスタイル.dataform表示.Visible = True
            Inpスタイル.クリア.Visible = True
            If History.Text = "1-5" Then
                frgRireki = True
                履歴_Click(Nothing, Nothing)
            End If
            Inpスタイル.ULColorIvory()
            UL6(idx).BackColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Handles a file dropped on photo slot 1. It checks that column 1 holds a record, finds the
    ''' column, keeps the first dropped path in LB11, loads that file into the box and then calls
    ''' SavedataPrmPic with a column-and-slot key. A failed load shows the error and saves nothing.
    ''' </summary>
    Private Sub PB1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs)
        ' A drop is refused while column 1 has no date, meaning the latest record has not been
        ' written yet. Nothing is loaded or saved in that case.
        If Len(P日付(1).Text) = 0 Then
            ' The box keeps its previous image, and LB11 keeps its previous path, when the drop is
            ' refused.
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If
        Dim i, idx As Integer
        idx = 0
        For i = 1 To PB1.Length - 1
            If PB1(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        If idx > 0 Then
            Dim pb As PictureBox = CType(sender, PictureBox)
            ' Only the first file of a multi-file drop is used. Its path is kept in the hidden
            ' label LB11 so that 修正_Click can pass it to inpパーマ.LB11.
            LB11.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            ' Debug.Print has effect only in builds with DEBUG defined. It echoes the dropped path
            ' to the debug output.
            Debug.Print(LB11.Text)
            ' Image.FromFile throws on a file that is not a readable image. The message is shown
            ' and the method returns, so SavedataPrmPic is not reached. While the returned Image is
            ' alive, GDI+ keeps the source file open.
            Try
                PB1(idx).Image = Image.FromFile(LB11.Text)
            Catch ex As Exception
                ' The message is the exception's own text. GDI+ reports a file that is not a valid
                ' image as an OutOfMemoryException, and a missing file as FileNotFoundException.
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
        ' The key is column then photo slot: PB1 in column 1 gives "11", and a drop on PB3 in
        ' column 1 gives "13". PB names run the other way ("PB31" for that same box), so the two
        ' formats must not be mixed. Only column 1 accepts drops, so idx is 1 in practice.
        SavedataPrmPic(idx.ToString + "1")

    End Sub

    ''' <summary>
    ''' Only file drops are accepted, and only as a copy. Any other dragged data shows the "no drop"
    ''' cursor.
    ''' </summary>
    Private Sub PB1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Same as PB1_DragDrop for photo slot 2. The path is kept in LB12, and the key ends in 2,
    ''' giving "12" for column 1.
    ''' </summary>
    Private Sub PB2_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If Len(P日付(1).Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If
        Dim i, idx As Integer
        idx = 0
        For i = 1 To PB2.Length - 1
            If PB2(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        If idx > 0 Then
            Dim pb As PictureBox = CType(sender, PictureBox)
            LB12.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB12.Text)
            Try
                PB2(idx).Image = Image.FromFile(LB12.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
        SavedataPrmPic(idx.ToString + "2")

    End Sub

    ''' <summary>
    ''' Same rule as PB1_DragEnter. Only PB2(1) has AllowDrop set, so no other PB2 box raises this
    ''' event.
    ''' </summary>
    Private Sub PB2_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Same as PB1_DragDrop for photo slot 3. The path is kept in LB13, and the key for column 1 is
    ''' "13".
    ''' </summary>
    Private Sub PB3_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If Len(P日付(1).Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If
        Dim i, idx As Integer
        idx = 0
        For i = 1 To PB3.Length - 1
            If PB3(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        If idx > 0 Then
            Dim pb As PictureBox = CType(sender, PictureBox)
            LB13.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB13.Text)
            Try
                PB3(idx).Image = Image.FromFile(LB13.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
        SavedataPrmPic(idx.ToString + "3")

    End Sub

    Private Sub PB3_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Same as PB1_DragDrop for photo slot 4. The path is kept in LB14, and the key for column 1 is
    ''' "14".
    ''' </summary>
    Private Sub PB4_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If Len(P日付(1).Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If
        Dim i, idx As Integer
        idx = 0
        For i = 1 To PB4.Length - 1
            If PB4(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        If idx > 0 Then
            Dim pb As PictureBox = CType(sender, PictureBox)
            LB14.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB14.Text)
            Try
                PB4(idx).Image = Image.FromFile(LB14.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
        SavedataPrmPic(idx.ToString + "4")

    End Sub

    Private Sub PB4_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Same as PB1_DragDrop for photo slot 5. The path is kept in LB15, and the key for column 1 is
    ''' "15".
    ''' </summary>
    Private Sub PB5_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If Len(P日付(1).Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If
        Dim i, idx As Integer
        idx = 0
        For i = 1 To PB5.Length - 1
            If PB5(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        If idx > 0 Then
            Dim pb As PictureBox = CType(sender, PictureBox)
            LB15.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB15.Text)
            Try
                PB5(idx).Image = Image.FromFile(LB15.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
        SavedataPrmPic(idx.ToString + "5")

    End Sub

    Private Sub PB5_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    ''' <summary>
    ''' Same as PB1_DragDrop for photo slot 6. The path is kept in LB16, and the key for column 1 is
    ''' "16".
    ''' </summary>
    Private Sub PB6_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If Len(P日付(1).Text) = 0 Then
            MsgBox("未記入のため操作できません。")
            Exit Sub
        End If
        Dim i, idx As Integer
        idx = 0
        For i = 1 To PB6.Length - 1
            If PB6(i).Equals(sender) Then
                idx = i
                Exit For
            End If
        Next
        If idx > 0 Then
            Dim pb As PictureBox = CType(sender, PictureBox)
            LB16.Text = CType(e.Data.GetData(DataFormats.FileDrop), String())(0)
            Debug.Print(LB16.Text)
            Try
                PB6(idx).Image = Image.FromFile(LB16.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
                Exit Sub
            End Try
        End If
        SavedataPrmPic(idx.ToString + "6")

    End Sub

    ''' <summary>
    ''' Same rule as PB1_DragEnter. Only PB6(1) has AllowDrop set, so it is the only PB6 box that
    ''' raises this event.
    ''' </summary>
    Private Sub PB6_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub カットToolStripMenuItem1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The main form is disabled and shows a wait cursor for the whole widen or collapse, so no
    ''' other input arrives mid-animation.
    ''' </summary>
    Public Sub 履歴_Click(sender As Object, e As EventArgs) Handles History.Click   '1-5
        カルテ.Enabled = False
        カルテ.Cursor = Cursors.WaitCursor
        ' History.Text is both the caption and the state. "1-5" means only column 1 is shown; "<<"
        ' means all six columns are shown. Code elsewhere tests for these exact strings.
        Select Case History.Text
            ' This branch is reached from a History click and also from any photo click while the
            ' panel is collapsed. Dataパーマ_Click is the other way back to "1-5".
            Case "1-5"

                ' The edit buttons act only on column 1. They stay hidden while all columns are
                ' shown and come back in Dataパーマ_Click.
                SameAs.Visible = False
                Syuusei.Visible = False
                DeleteOne.Visible = False
                Kinyuu.Visible = False
                Dim i As Integer

                ' Columns 2 to 6 are read again when widening. Column 1 is not reloaded here, so
                ' it keeps whatever it already shows.
                For i = 2 To 6
                    パーマデータ表示(i)
                Next
                ' Each step moves Left by half of the width gain, so the panel widens around its
                ' centre. After both loops Left has moved 5×10 + 5×20 = 150 px and Width has grown
                ' 5×20 + 5×40 = 300 px. DoEvents repaints each step.
                For i = 1 To 5 Step 1
                    Me.Left -= 10
                    Me.Width += 20
                    My.Application.DoEvents()
                Next

                For i = 1 To 5 Step 1
                    Me.Left -= 20
                    Me.Width += 40
                    My.Application.DoEvents()
                Next
                ' After the animation the panel snaps to the full parent width, less 5 px,
                ' whatever the loops reached.
                Me.Left = 0
                ' MdiParentWidthMax is used as it stands. For example, a value of 1200 makes the
                ' panel 1195 px wide, starting at x 0.
                Me.Width = MdiParentWidthMax - 5
                ' From now on a History click takes the "<<" branch and collapses the panel.
                History.Text = "<<"
                ' TopMost keeps the widened panel above other windows. Dataパーマ_Click does not set
                ' it back.
                Me.TopMost = True
                Me.BringToFront()
                ' After widening, the panel is TopMost and brought to front. When a photo click
                ' started this, Inpスタイル is raised again so it is not hidden behind the panel.
                If M_設定.frgRireki = True Then
                    ' Inpスタイル is made TopMost as well, so it can stay above the TopMost panel.
                    ' This method does not clear it again.
                    Inpスタイル.TopMost = True
                    Inpスタイル.BringToFront()
                    My.Application.DoEvents()
                End If

            Case "<<"
                ' "<<" collapses back to one column through dataパーマ_Size_Min.
                dataパーマ_Size_Min()
        End Select
        カルテ.Cursor = Cursors.Default

        カルテ.Enabled = True

    End Sub

    ''' <summary>
    ''' The main form is disabled while IncPrmData runs, so no other command starts during it.
    ''' </summary>
    Private Sub 同じ_Click(sender As Object, e As EventArgs) Handles SameAs.Click
        カルテ.Enabled = False
        ' SameAs is hidden while all six columns are shown, so this runs only from the one-column
        ' layout, where column 1 is the record in view.
        IncPrmData()
        カルテ.Enabled = True

    End Sub

    ''' <summary>
    ''' DeleteOne is hidden while the panel is widened, so a delete is started only from the
    ''' one-column layout after the prompt below.
    ''' </summary>
    Private Sub 削除_Click(sender As Object, e As EventArgs) Handles DeleteOne.Click
        Dim tempAns As Integer
        ' MsgBox returns a MsgBoxResult, stored here as its number. OK gives 1, so any result
        ' other than 2 goes on to the delete.
        tempAns = MsgBox("直近のデータを削除しますか？", MsgBoxStyle.OkCancel)
        ' The value 2 is Cancel from an OK/Cancel box. Closing the box with Esc or the window
        ' button also returns Cancel and leaves the data alone.
        If tempAns = 2 Then
            Exit Sub
        End If
        カルテ.Enabled = False
        ' Per the prompt text, this removes only the most recent record.
        PrmDataDel()
        カルテ.Enabled = True

    End Sub

    ''' <summary>
    ''' The entry button and the title and side labels share this handler, so clicking the panel
    ''' title also opens a new entry.
    ''' </summary>
    Private Sub 記入_Click(sender As Object, e As EventArgs) Handles Kinyuu.Click, TSL.Click, TSR.Click, Theme.Click
        カルテ.KanaKey.Enabled = True
        ' Both the entry and the edit paths put inpパーマ at the top-left corner of its container.
        ' KanaKey is enabled just before this; 修正_Click does not touch it.
        inpパーマ.Left = 0
        inpパーマ.Top = 0

        ' inpパーマ reads this text to choose between a new entry ("記入") and an edit ("修正"). The two
        ' strings must match what it checks.
        inpパーマ.修正フラグ.Text = "記入"
        inpパーマ.Show()
        ' The kana input sits 10 px to the right of inpパーマ, so inpパーマ must be placed before this
        ' line.
        inpかな.Top = inpパーマ.Top
        ' For example, if inpパーマ is 600 px wide, inpかな.Left becomes 0 + 600 + 10 = 610.
        inpかな.Left = inpパーマ.Left + inpパーマ.Width + 10
        ' Focus goes to the charge field after Show, so typing for a new entry starts there.
        inpパーマ.主担当.Focus()

    End Sub

    Private Sub 薬液21_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub 施術34_Click(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Opens inpパーマ in edit mode on column 1. It sets the flag to "修正" and copies every shown
    ''' value, each photo image and each dropped-path label into the matching field of inpパーマ before
    ''' showing it. Unlike 記入_Click, it neither enables KanaKey nor moves focus.
    ''' </summary>
    Private Sub 修正_Click(sender As Object, e As EventArgs) Handles Syuusei.Click
        ' Here inpかな is placed before inpパーマ is shown. inpパーマ.Width is already set, so the 10 px
        ' gap comes out the same as in 記入_Click.
        inpパーマ.Left = 0
        inpパーマ.Top = 0
        カルテ.Enabled = False
        inpかな.Top = inpパーマ.Top
        inpかな.Left = inpパーマ.Left + inpパーマ.Width + 10
        ' inpパーマ reads this flag to tell an edit from a new entry. The string must match the one
        ' it checks, just as "記入" must in 記入_Click.
        inpパーマ.修正フラグ.Text = "修正"
        ' Editing always takes column 1, the latest record. Other columns cannot be opened for
        ' editing from here.
        If P日付(1).Text <> "" Then inpパーマ.日付.Value = CDate(P日付(1).Text)
        ' Values are copied as the displayed text, so inpパーマ receives amounts and names exactly as
        ' the labels show them, including empty strings for empty rows.
        inpパーマ.主担当.Text = 主担当(1).Text
        inpパーマ.スタイル.Text = スタイル(1).Text
        inpパーマ.S金額.Text = S金額(1).Text
        inpパーマ.S項目.Text = S項目(1).Text
        inpパーマ.技術.Text = 技術(1).Text
        inpパーマ.G金額.Text = G金額(1).Text
        inpパーマ.G項目.Text = G項目(1).Text
        ' Chemical rows are copied one to one: row n of column 1 goes into field n of inpパーマ, and
        ' its amount follows in the next group.
        inpパーマ.薬液1.Text = 薬液1(1).Text
        inpパーマ.薬液2.Text = 薬液2(1).Text
        inpパーマ.薬液3.Text = 薬液3(1).Text
        inpパーマ.薬液4.Text = 薬液4(1).Text
        inpパーマ.薬液5.Text = 薬液5(1).Text
        inpパーマ.薬液6.Text = 薬液6(1).Text
        inpパーマ.薬液7.Text = 薬液7(1).Text
        inpパーマ.薬液8.Text = 薬液8(1).Text
        inpパーマ.薬液量1.Text = 薬液量1(1).Text
        inpパーマ.薬液量2.Text = 薬液量2(1).Text
        inpパーマ.薬液量3.Text = 薬液量3(1).Text
        inpパーマ.薬液量4.Text = 薬液量4(1).Text
        inpパーマ.薬液量5.Text = 薬液量5(1).Text
        inpパーマ.薬液量6.Text = 薬液量6(1).Text
        inpパーマ.薬液量7.Text = 薬液量7(1).Text
        inpパーマ.薬液量8.Text = 薬液量8(1).Text
        inpパーマ.パート1.Text = パート1(1).Text
        inpパーマ.パート2.Text = パート2(1).Text
        inpパーマ.パート3.Text = パート3(1).Text
        inpパーマ.パート4.Text = パート4(1).Text
        inpパーマ.パート5.Text = パート5(1).Text
        inpパーマ.パート6.Text = パート6(1).Text
        ' The six treatment values of column 1 go into the matching 施術 fields of inpパーマ in row
        ' order.
        inpパーマ.施術1.Text = 施術1(1).Text
        inpパーマ.施術2.Text = 施術2(1).Text
        inpパーマ.施術3.Text = 施術3(1).Text
        inpパーマ.施術4.Text = 施術4(1).Text
        inpパーマ.施術5.Text = 施術5(1).Text
        inpパーマ.施術6.Text = 施術6(1).Text
        ' Time and memo text is copied whole, including any line breaks the taller labels display.
        inpパーマ.タイム.Text = タイム(1).Text
        inpパーマ.メモ.Text = メモ(1).Text


        ' The same Image objects are handed over, not copies. Disposing one in inpパーマ affects the
        ' picture shown here.
        inpパーマ.PB11.Image = PB1(1).Image
        inpパーマ.PB12.Image = PB2(1).Image
        inpパーマ.PB13.Image = PB3(1).Image
        inpパーマ.PB14.Image = PB4(1).Image
        inpパーマ.PB15.Image = PB5(1).Image
        inpパーマ.PB16.Image = PB6(1).Image

        ' These hold only paths dropped in this session. For photos that were not dropped here
        ' they pass on whatever the hidden labels already contain.
        inpパーマ.LB11.Text = LB11.Text
        inpパーマ.LB12.Text = LB12.Text
        inpパーマ.LB13.Text = LB13.Text
        inpパーマ.LB14.Text = LB14.Text
        inpパーマ.LB15.Text = LB15.Text
        inpパーマ.LB16.Text = LB16.Text

        カルテ.Enabled = True

        ' The main form is re-enabled before inpパーマ is shown, so both stay usable while editing.
        inpパーマ.Show()

    End Sub

    Private Sub MenuStrip2_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip2.ItemClicked

    End Sub
End Class
