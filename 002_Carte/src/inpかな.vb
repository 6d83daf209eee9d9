''' <summary>
''' Borderless, top-most keyboard window. The hidden labels Frm and Obj hold the screen name and the
''' field name that every handler routes on. The strings set into them must match the Case labels
''' character for character, including the lower-case "s項目" and "g金額". The keys are built in Load
''' from Hiragana.
''' </summary>
Public Class inpかな
    ''' <summary>
    ''' Key texts by button index: Hiragana(k) becomes the text of btnKana(k), and an empty string
    ''' hides that key.
    ''' </summary>
    Public Hiragana(120) As String
    ''' <summary>
    ''' Grid geometry: the first column is at x 315, the first block's top row at y 40 and the
    ''' second block's at y 200. Keys are 24 × 24 on a 30-pixel pitch, leaving a 6-pixel gap. The
    ''' last row ends at y 344, inside the 358-pixel form.
    ''' </summary>
    Private InitPosX As Integer = 315
    Private InitPosY As Integer = 40
    Private InitPosY2 As Integer = 200
    Private btnHeight As Integer = 24
    Private btnWidth As Integer = 24
    Private btnSpanX As Integer = 30
    Private btnSpanY As Integer = 30
    ''' <summary>
    ''' This array is sized to 110 in Load and handed to AddRange, so every slot must be filled by
    ''' then.
    ''' </summary>
    Public btnKana() As System.Windows.Forms.Button

    ''' <summary>
    ''' Handles every key in the grid. It reads the clicked key's text, treats → and ↓ as navigation
    ''' commands, and otherwise writes the text into the control picked by the pair Frm.Text and
    ''' Obj.Text, so that pair must be set before a key is clicked. Suggestion fields then call
    ''' DGV候補表示 with a group name and the box text, or 候補表示 with the key alone. A pair with no case
    ''' here types nothing but still reaches Btn.Focus at the end, so an unknown field name passes
    ''' silently rather than throwing.
    ''' </summary>
    Public Sub BtnKana_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' DirectCast needs a Button as sender. Load wires this handler only to the key buttons.
        Dim ClickBtn As Button = DirectCast(sender, Button)

        ' Kana is used only for the command test below. The typing branches read ClickBtn.Text
        ' again, which holds the same string.
        Dim Kana As String = ClickBtn.Text '押されたボタンのテキストを取得する
        ' Only the two arrow texts match here. Every other key, digits and spaces included, falls
        ' past End Select into the typing dispatch below.
        Select Case Kana
            Case "→"
                ' → also exits early, so it types nothing and leaves focus wherever NextControl
                ' put it.
                Call NextControl()
                Exit Sub
            ' ↓ skips a whole group where → steps field by field. From 薬液1 it goes to パート1 instead
            ' of 薬液量1, and from any パート or 施術 box it goes straight to タイム. Keep this table in step
            ' with NextControl when fields are added.
            Case "↓"
                ' The colours are reset first, so the reset happens even when Frm or Obj matches
                ' no case and focus does not move.
                TextBoxBCWhite(Me) '文字入力ボックスの背景色をすべて白にする

                With Me
                    ' Both spellings of the cut screen name are accepted, so either value in Frm
                    ' routes to the same branch.
                    Select Case .Frm.Text

                        Case "inpカット", "Inpカット"
                            Select Case .Obj.Text
                                ' スタイル is the only cut-screen field with a ↓ target. It jumps to
                                ' メモ, the same move → makes.
                                Case "スタイル"
                                    inpカット.メモ.Focus()
                            End Select

                        Case "inpパーマ"

                            Select Case .Obj.Text
                                Case "スタイル"
                                    inpパーマ.技術.Focus()
                                ' The two header pairs lead into the work fields: s項目 goes to S金額
                                ' and then to 技術, and G項目 goes to G金額 and then to 薬液1. Up to 技術
                                ' and g金額 this table matches NextControl entry for entry; the two
                                ' tables differ from 薬液1 on.
                                Case "s項目"
                                    inpパーマ.S金額.Focus()
                                Case "S金額"
                                    inpパーマ.技術.Focus()
                                Case "技術"
                                    inpパーマ.薬液1.Focus()
                                Case "G項目"
                                    inpパーマ.G金額.Focus()
                                Case "g金額"
                                    inpパーマ.薬液1.Focus()
                                ' Every 薬液 and 薬液量 box from 1 to 8 jumps to パート1. For example, ↓
                                ' in 薬液量3 lands on パート1, whereas → would go to 薬液4.
                                Case "薬液1"
                                    inpパーマ.パート1.Focus()
                                Case "薬液2"
                                    inpパーマ.パート1.Focus()
                                Case "薬液3"
                                    inpパーマ.パート1.Focus()
                                Case "薬液4"
                                    inpパーマ.パート1.Focus()
                                Case "薬液5"
                                    inpパーマ.パート1.Focus()
                                Case "薬液6"
                                    inpパーマ.パート1.Focus()
                                Case "薬液7"
                                    inpパーマ.パート1.Focus()
                                Case "薬液8"
                                    inpパーマ.パート1.Focus()
                                Case "薬液量1"
                                    inpパーマ.パート1.Focus()
                                Case "薬液量2"
                                    inpパーマ.パート1.Focus()
                                Case "薬液量3"
                                    inpパーマ.パート1.Focus()
                                Case "薬液量4"
                                    inpパーマ.パート1.Focus()
                                Case "薬液量5"
                                    inpパーマ.パート1.Focus()
                                Case "薬液量6"
                                    inpパーマ.パート1.Focus()
                                Case "薬液量7"
                                    inpパーマ.パート1.Focus()
                                Case "薬液量8"
                                    inpパーマ.パート1.Focus()
                                ' Every パート and 施術 box jumps to タイム and skips the rest of that
                                ' block. From パート2, → goes to 施術2 instead.
                                Case "パート1"
                                    inpパーマ.タイム.Focus()
                                Case "パート2"
                                    inpパーマ.タイム.Focus()
                                Case "パート3"
                                    inpパーマ.タイム.Focus()
                                Case "パート4"
                                    inpパーマ.タイム.Focus()
                                Case "パート5"
                                    inpパーマ.タイム.Focus()
                                Case "パート6"
                                    inpパーマ.タイム.Focus()
                                Case "施術1"
                                    inpパーマ.タイム.Focus()
                                Case "施術2"
                                    inpパーマ.タイム.Focus()
                                Case "施術3"
                                    inpパーマ.タイム.Focus()
                                Case "施術4"
                                    inpパーマ.タイム.Focus()
                                Case "施術5"
                                    inpパーマ.タイム.Focus()
                                Case "施術6"
                                    inpパーマ.タイム.Focus()
                                ' タイム goes to メモ. メモ has no case, so ↓ there resets the colours
                                ' and leaves focus where it is.
                                Case "タイム"
                                    inpパーマ.メモ.Focus()
                            End Select

                        Case "inpカラー"
                            Select Case .Obj.Text
                                Case "スタイル"
                                    ' 担当1 leads back to itself, so ↓ in 担当1 keeps focus on the
                                    ' same box. スタイル and 金額 also land there.
                                    inpカラー.担当1.Focus()
                                Case "担当1"
                                    inpカラー.担当1.Focus()
                                ' Both the short and the C-prefixed names of the two technique
                                ' boxes are listed. The first pair leads to C薬液1 and the second to
                                ' C薬液5, which are the heads of the two colour blocks.
                                Case "技術1"
                                    inpカラー.C薬液1.Focus()
                                Case "C技術1"
                                    inpカラー.C薬液1.Focus()
                                Case "技術2"
                                    inpカラー.C薬液5.Focus()
                                Case "C技術2"
                                    inpカラー.C薬液5.Focus()
                                ' Each レジ項目 box goes to its amount box, and each amount then goes
                                ' to the block it belongs with: 金額 to 担当1, 金額1 to C薬液1 and 金額2 to
                                ' C薬液5.
                                Case "レジ項目"
                                    inpカラー.金額.Focus()
                                Case "金額"
                                    inpカラー.担当1.Focus()
                                Case "レジ項目1"
                                    inpカラー.金額1.Focus()
                                Case "金額1"
                                    inpカラー.C薬液1.Focus()
                                Case "レジ項目2"
                                    inpカラー.金額2.Focus()
                                Case "金額2"
                                    inpカラー.C薬液5.Focus()
                                ' The colour boxes split into two blocks of four. C薬液1 to C薬液4 and
                                ' 薬液量1 to 薬液量4 jump to タイム1, and numbers 5 to 8 jump to タイム2. Only
                                ' the C-prefixed 薬液 names appear, so ↓ moves nothing when Obj is
                                ' set to a short name such as 薬液1.
                                Case "C薬液1"
                                    inpカラー.タイム1.Focus()
                                Case "C薬液2"
                                    inpカラー.タイム1.Focus()
                                Case "C薬液3"
                                    inpカラー.タイム1.Focus()
                                Case "C薬液4"
                                    inpカラー.タイム1.Focus()
                                Case "C薬液5"
                                    inpカラー.タイム2.Focus()
                                Case "C薬液6"
                                    inpカラー.タイム2.Focus()
                                Case "C薬液7"
                                    inpカラー.タイム2.Focus()
                                Case "C薬液8"
                                    inpカラー.タイム2.Focus()
                                ' タイム1 ends the first block and leads to C技術2, which starts the
                                ' second block. From C技術2, ↓ goes on to C薬液5.
                                Case "タイム1"
                                    inpカラー.C技術2.Focus()
                                Case "薬液量1"
                                    inpカラー.タイム1.Focus()
                                Case "薬液量2"
                                    inpカラー.タイム1.Focus()
                                Case "薬液量3"
                                    inpカラー.タイム1.Focus()
                                Case "薬液量4"
                                    inpカラー.タイム1.Focus()
                                Case "薬液量5"
                                    inpカラー.タイム2.Focus()
                                Case "薬液量6"
                                    inpカラー.タイム2.Focus()
                                Case "薬液量7"
                                    inpカラー.タイム2.Focus()
                                Case "薬液量8"
                                    inpカラー.タイム2.Focus()
                                ' タイム2 closes the second block and leads to メモ. As on the perm
                                ' screen, メモ has no further ↓ target.
                                Case "タイム2"
                                    inpカラー.メモ.Focus()
                            End Select

                        ' Screens such as data顧客, dataメモ and dataQA have no ↓ table, so ↓ on them
                        ' only resets the colours.
                        Case Else
                    End Select
                End With
                ' Exit Sub keeps ↓ from falling into the typing code below and from reaching
                ' Btn.Focus.
                Exit Sub
        End Select

        ' In the typing dispatch, Frm picks the screen and Obj picks the box. Each case either
        ' replaces the box text with the key, so the box holds one character, or appends the key,
        ' so the text builds up key by key.
        With Me
            Select Case .Frm.Text
                ' Customer fields append each key and show no suggestions.
                Case "data顧客" 'データ顧客画面
                    ' Nothing checks which key was pressed, so No and 電話番号 also take kana. Enter
                    ' later passes No to Val, which reads non-numeric text as 0.
                    Select Case .Obj.Text
                        Case "No"
                            data顧客.No.Text = data顧客.No.Text & ClickBtn.Text
                        Case "名前"
                            data顧客.名前.Text = data顧客.名前.Text & ClickBtn.Text
                        Case "なまえ"
                            data顧客.なまえ.Text = data顧客.なまえ.Text & ClickBtn.Text
                        Case "Zip"
                            data顧客.Zip.Text = data顧客.Zip.Text & ClickBtn.Text
                        Case "電話番号"
                            data顧客.電話番号.Text = data顧客.電話番号.Text & ClickBtn.Text

                    End Select

                ' Only スタイル takes typing on the cut screen. With Obj on メモ or any other value, the
                ' key is dropped and only Btn.Focus runs.
                Case "inpカット", "Inpカット"
                    Select Case .Obj.Text
                        Case "スタイル"
                            ' The box is replaced, not appended, so it holds only the last key
                            ' pressed, and DGV候補表示 looks up suggestions from that one character.
                            ' The other suggestion fields below work the same way, except where
                            ' the text is appended.
                            inpカット.スタイル.Text = ClickBtn.Text '汎用入力ボタンをクリックして直接Text文字入力の場合
                            DGV候補表示("inpカット", "スタイル", inpカット.スタイル.Text)

                    End Select
                Case "inpパーマ"
                    Select Case .Obj.Text
                        Case "スタイル"
                            ' スタイル and 技術 each pass their own name as the lookup group, so here
                            ' the second argument matches the Obj value.
                            inpパーマ.スタイル.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "スタイル", inpパーマ.スタイル.Text)
                        Case "技術"
                            inpパーマ.技術.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "技術", inpパーマ.技術.Text)
                        ' Amounts append digits as text and show no suggestions.
                        Case "S金額"
                            inpパーマ.S金額.Text = inpパーマ.S金額.Text & ClickBtn.Text
                        ' Obj is the lower-case g金額, but the box written is G金額. The Obj values
                        ' s項目 and G項目 have no case, so keys pressed for the header item boxes are
                        ' dropped, although データクリア does clear those boxes.
                        Case "g金額"
                            inpパーマ.G金額.Text = inpパーマ.G金額.Text & ClickBtn.Text
                        ' All eight 薬液 boxes pass the same group name, 薬液. They share one
                        ' suggestion lookup and differ only in the box written.
                        Case "薬液1"
                            inpパーマ.薬液1.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "薬液", inpパーマ.薬液1.Text)
                        Case "薬液2"
                            inpパーマ.薬液2.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "薬液", inpパーマ.薬液2.Text)
                        Case "薬液3"
                            inpパーマ.薬液3.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "薬液", inpパーマ.薬液3.Text)
                        Case "薬液4"
                            inpパーマ.薬液4.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "薬液", inpパーマ.薬液4.Text)
                        Case "薬液5"
                            inpパーマ.薬液5.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "薬液", inpパーマ.薬液5.Text)
                        Case "薬液6"
                            inpパーマ.薬液6.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "薬液", inpパーマ.薬液6.Text)
                        Case "薬液7"
                            inpパーマ.薬液7.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "薬液", inpパーマ.薬液7.Text)
                        Case "薬液8"
                            inpパーマ.薬液8.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "薬液", inpパーマ.薬液8.Text)
                        ' パート1 to パート6 share the group パート, and 施術1 to 施術6 below share 施術, in the
                        ' same way.
                        Case "パート1"
                            inpパーマ.パート1.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "パート", inpパーマ.パート1.Text)
                        Case "パート2"
                            inpパーマ.パート2.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "パート", inpパーマ.パート2.Text)
                        Case "パート3"
                            inpパーマ.パート3.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "パート", inpパーマ.パート3.Text)
                        Case "パート4"
                            inpパーマ.パート4.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "パート", inpパーマ.パート4.Text)
                        Case "パート5"
                            inpパーマ.パート5.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "パート", inpパーマ.パート5.Text)
                        Case "パート6"
                            inpパーマ.パート6.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "パート", inpパーマ.パート6.Text)
                        Case "薬液量1"

                            ' Each key is appended as text, so "10" followed by key 5 gives
                            ' "105". The カラー boxes append the same way.
                            inpパーマ.薬液量1.Text = inpパーマ.薬液量1.Text & ClickBtn.Text
                        Case "薬液量2"

                            inpパーマ.薬液量2.Text = inpパーマ.薬液量2.Text & ClickBtn.Text
                        Case "薬液量3"

                            inpパーマ.薬液量3.Text = inpパーマ.薬液量3.Text & ClickBtn.Text
                        Case "薬液量4"

                            inpパーマ.薬液量4.Text = inpパーマ.薬液量4.Text & ClickBtn.Text
                        Case "薬液量5"

                            inpパーマ.薬液量5.Text = inpパーマ.薬液量5.Text & ClickBtn.Text
                        Case "薬液量6"

                            inpパーマ.薬液量6.Text = inpパーマ.薬液量6.Text & ClickBtn.Text
                        Case "薬液量7"

                            inpパーマ.薬液量7.Text = inpパーマ.薬液量7.Text & ClickBtn.Text
                        Case "薬液量8"

                            inpパーマ.薬液量8.Text = inpパーマ.薬液量8.Text & ClickBtn.Text
                        Case "施術1"
                            inpパーマ.施術1.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "施術", inpパーマ.施術1.Text)
                        Case "施術2"
                            inpパーマ.施術2.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "施術", inpパーマ.施術2.Text)
                        Case "施術3"
                            inpパーマ.施術3.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "施術", inpパーマ.施術3.Text)
                        Case "施術4"
                            inpパーマ.施術4.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "施術", inpパーマ.施術4.Text)
                        Case "施術5"
                            inpパーマ.施術5.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "施術", inpパーマ.施術5.Text)
                        Case "施術6"
                            inpパーマ.施術6.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "施術", inpパーマ.施術6.Text)
                        ' タイム and メモ on this screen replace their text like the other suggestion
                        ' fields, so each holds one key. On the colour screen the same names
                        ' append.
                        Case "タイム"
                            inpパーマ.タイム.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "タイム", inpパーマ.タイム.Text)
                        Case "メモ"
                            inpパーマ.メモ.Text = ClickBtn.Text
                            DGV候補表示("inpパーマ", "メモ", inpパーマ.メモ.Text)
                    End Select

                Case "inpカラー"

                    Select Case .Obj.Text
                        Case "スタイル"
                            inpカラー.スタイル.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "スタイル", inpカラー.スタイル.Text)
                        ' 担当1, レジ項目, レジ項目1 and レジ項目2 have empty cases. A key pressed while one of
                        ' them is the target writes nothing, and only Btn.Focus runs.
                        Case "担当1"

                        ' The short names 技術1, 技術2 and 薬液1 to 薬液8 are accepted as aliases of the
                        ' C-prefixed names and write to the same boxes.
                        Case "技術1"
                            ' Each technique box passes its own C-prefixed name as the lookup
                            ' group, whereas all the 薬液 boxes pass C薬液.
                            inpカラー.C技術1.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C技術1", inpカラー.C技術1.Text)

                        Case "C技術1"
                            inpカラー.C技術1.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C技術1", inpカラー.C技術1.Text)
                        Case "技術2"
                            inpカラー.C技術2.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C技術2", inpカラー.C技術2.Text)

                        Case "C技術2"
                            inpカラー.C技術2.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C技術2", inpカラー.C技術2.Text)

                        Case "レジ項目"

                        ' Amount boxes append, so keys 3, 0, 0, 0 give "3000". No suggestion
                        ' lookup runs for them.
                        Case "金額"
                            inpカラー.金額.Text = inpカラー.金額.Text & ClickBtn.Text

                        Case "レジ項目1"

                        Case "金額1"
                            inpカラー.金額1.Text = inpカラー.金額1.Text & ClickBtn.Text

                        Case "レジ項目2"

                        Case "金額2"
                            inpカラー.金額2.Text = inpカラー.金額2.Text & ClickBtn.Text

                        ' Every 薬液 box, under either name, passes C薬液 as its group, so all eight
                        ' share one lookup.
                        Case "薬液1"
                            inpカラー.C薬液1.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液1.Text)

                        Case "C薬液1"
                            inpカラー.C薬液1.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液1.Text)
                        Case "薬液2"
                            inpカラー.C薬液2.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液2.Text)

                        Case "C薬液2"
                            inpカラー.C薬液2.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液2.Text)
                        Case "薬液3"
                            inpカラー.C薬液3.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液3.Text)

                        Case "C薬液3"
                            inpカラー.C薬液3.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液3.Text)
                        Case "薬液4"
                            inpカラー.C薬液4.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液4.Text)
                        Case "C薬液4"
                            inpカラー.C薬液4.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液4.Text)
                        Case "薬液5"
                            inpカラー.C薬液5.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液5.Text)

                        Case "C薬液5"
                            inpカラー.C薬液5.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液5.Text)

                        Case "薬液6"
                            inpカラー.C薬液6.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液6.Text)

                        Case "C薬液6"
                            inpカラー.C薬液6.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液6.Text)

                        Case "薬液7"
                            inpカラー.C薬液7.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液7.Text)

                        Case "C薬液7"
                            inpカラー.C薬液7.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液7.Text)
                        Case "薬液8"
                            inpカラー.C薬液8.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液8.Text)

                        Case "C薬液8"
                            inpカラー.C薬液8.Text = ClickBtn.Text
                            DGV候補表示("inpカラー", "C薬液", inpカラー.C薬液8.Text)
                        ' タイム1 and タイム2 append, and they look up suggestions from the whole text
                        ' so far, unlike the one-key fields above.
                        Case "タイム1"
                            ' With タイム1 holding "1", pressing key 5 makes the box "15", and
                            ' DGV候補表示 receives "15", not "5".
                            inpカラー.タイム1.Text = inpカラー.タイム1.Text & ClickBtn.Text
                            DGV候補表示("inpカラー", "タイム", inpカラー.タイム1.Text)

                        Case "薬液量1"
                            ' Keys are appended as text, so 1 then 5 gives "15", and pressing
                            ' "." appends ".".
                            inpカラー.薬液量1.Text = inpカラー.薬液量1.Text & ClickBtn.Text

                        Case "薬液量2"

                            inpカラー.薬液量2.Text = inpカラー.薬液量2.Text & ClickBtn.Text

                        Case "薬液量3"

                            inpカラー.薬液量3.Text = inpカラー.薬液量3.Text & ClickBtn.Text

                        Case "薬液量4"

                            inpカラー.薬液量4.Text = inpカラー.薬液量4.Text & ClickBtn.Text

                        Case "薬液量5"

                            inpカラー.薬液量5.Text = inpカラー.薬液量5.Text & ClickBtn.Text

                        Case "薬液量6"

                            inpカラー.薬液量6.Text = inpカラー.薬液量6.Text & ClickBtn.Text

                        Case "薬液量7"

                            inpカラー.薬液量7.Text = inpカラー.薬液量7.Text & ClickBtn.Text
                        Case "薬液量8"

                            inpカラー.薬液量8.Text = inpカラー.薬液量8.Text & ClickBtn.Text
                        Case "タイム2"
                            ' タイム2 passes the same group, タイム, as タイム1.
                            inpカラー.タイム2.Text = inpカラー.タイム2.Text & ClickBtn.Text
                            DGV候補表示("inpカラー", "タイム", inpカラー.タイム2.Text)

                        ' メモ appends here and looks up with the whole text. On the perm screen, メモ
                        ' keeps only the last key.
                        Case "メモ"
                            inpカラー.メモ.Text = inpカラー.メモ.Text & ClickBtn.Text
                            DGV候補表示("inpカラー", "メモ", inpカラー.メモ.Text)

                    End Select
                ' The memo screen has a single target box, named inpMemo in Obj.
                Case "dataメモ"

                    Select Case .Obj.Text
                        Case "inpMemo"

                            ' This is set before 候補表示 runs, so frm候補 already names メモ as its
                            ' field.
                            frm候補.Obj.Text = "メモ"
                            ' The text is replaced, not appended, so inpMemo holds only the last
                            ' key, and 候補表示 gets that same single character.
                            dataメモ.inpMemo.Text = ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        ' Any other Obj value on the memo screen types nothing.
                        Case Else
                    End Select

                ' dataQA has two routes. Q and A write into the Question or Answer element picked
                ' by frm候補.lbl_Index, while Q1 to Q10 and A1 to A10 address fixed boxes directly.
                Case "dataQA"
                    Select Case .Obj.Text
                        Case "Q"
                            ' The index is the text of frm候補.lbl_Index, converted implicitly. It
                            ' must hold a whole number that Question accepts.
                            DataQA.Question(frm候補.lbl_Index.Text).Text = ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        ' A mirrors Q. It writes into Answer at the same index and replaces the
                        ' text.
                        Case "A"
                            DataQA.Answer(frm候補.lbl_Index.Text).Text = ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        ' Q1 to A10 append, but 候補表示 receives only the key just pressed, not the
                        ' whole text.
                        Case "Q1"
                            DataQA.Q1.Text = DataQA.Q1.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "Q2"
                            DataQA.Q2.Text = DataQA.Q2.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "Q3"
                            DataQA.Q3.Text = DataQA.Q3.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "Q4"
                            DataQA.Q4.Text = DataQA.Q4.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "Q5"
                            DataQA.Q5.Text = DataQA.Q5.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "Q6"
                            DataQA.Q6.Text = DataQA.Q6.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "Q7"
                            DataQA.Q7.Text = DataQA.Q7.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "Q8"
                            DataQA.Q8.Text = DataQA.Q8.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "Q9"
                            DataQA.Q9.Text = DataQA.Q9.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "Q10"
                            DataQA.Q10.Text = DataQA.Q10.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "A1"
                            DataQA.A1.Text = DataQA.A1.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "A2"
                            DataQA.A2.Text = DataQA.A2.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "A3"
                            DataQA.A3.Text = DataQA.A3.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "A4"
                            DataQA.A4.Text = DataQA.A4.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "A5"
                            DataQA.A5.Text = DataQA.A5.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "A6"
                            DataQA.A6.Text = DataQA.A6.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "A7"
                            DataQA.A7.Text = DataQA.A7.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "A8"
                            DataQA.A8.Text = DataQA.A8.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "A9"
                            DataQA.A9.Text = DataQA.A9.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                        Case "A10"
                            DataQA.A10.Text = DataQA.A10.Text & ClickBtn.Text
                            候補表示(ClickBtn.Text)
                    End Select

            End Select

        End With
        ' This is reached only for typed characters; → and ↓ exit before it.
        Btn.Focus()

    End Sub

    ''' <summary>
    ''' This is the field-by-field order used by → and by Enter. On the perm screen it runs 薬液1,
    ''' 薬液量1, 薬液2 … 薬液量8, then パート1, 施術1, パート2 … 施術6, タイム, メモ. A Frm or Obj value with no case here
    ''' leaves focus where it is.
    ''' </summary>
    Private Sub NextControl()
        ' Colours are reset before the move, even when no case below matches.
        TextBoxBCWhite(Me) '文字入力ボックスの背景色をすべて白にする
        ' Obj is not changed here. Unless something updates it after the move, a second → repeats
        ' the same Focus call on the same target.
        With Me
            Select Case .Frm.Text
                ' On the cut screen only スタイル moves, to メモ.
                Case "inpカット", "Inpカット"
                    Select Case .Obj.Text
                        Case "スタイル"
                            inpカット.メモ.Focus()
                    End Select

                Case "inpパーマ"

                    Select Case .Obj.Text
                        ' The header entries match the ↓ table: スタイル goes to 技術, s項目 to S金額 and
                        ' then 技術, G項目 to G金額 and then 薬液1, and 技術 to 薬液1.
                        Case "スタイル"
                            inpパーマ.技術.Focus()
                        Case "s項目"
                            inpパーマ.S金額.Focus()
                        Case "S金額"
                            inpパーマ.技術.Focus()
                        Case "技術"
                            inpパーマ.薬液1.Focus()
                        Case "G項目"
                            inpパーマ.G金額.Focus()
                        Case "g金額"
                            inpパーマ.薬液1.Focus()
                        ' Each 薬液n goes to its own 薬液量n, and each 薬液量n goes to the next 薬液, so the
                        ' two alternate, as in 薬液3, 薬液量3, 薬液4. 薬液量8 breaks out to パート1.
                        Case "薬液1"
                            inpパーマ.薬液量1.Focus()
                        Case "薬液2"
                            inpパーマ.薬液量2.Focus()
                        Case "薬液3"
                            inpパーマ.薬液量3.Focus()
                        Case "薬液4"
                            inpパーマ.薬液量4.Focus()
                        Case "薬液5"
                            inpパーマ.薬液量5.Focus()
                        Case "薬液6"
                            inpパーマ.薬液量6.Focus()
                        Case "薬液7"
                            inpパーマ.薬液量7.Focus()
                        Case "薬液8"
                            inpパーマ.薬液量8.Focus()
                        Case "薬液量1"
                            inpパーマ.薬液2.Focus()
                        Case "薬液量2"
                            inpパーマ.薬液3.Focus()
                        Case "薬液量3"
                            inpパーマ.薬液4.Focus()
                        Case "薬液量4"
                            inpパーマ.薬液5.Focus()
                        Case "薬液量5"
                            inpパーマ.薬液6.Focus()
                        Case "薬液量6"
                            inpパーマ.薬液7.Focus()
                        Case "薬液量7"
                            inpパーマ.薬液8.Focus()
                        Case "薬液量8"
                            inpパーマ.パート1.Focus()
                        ' パートn goes to 施術n, and 施術n goes to パート(n+1), so 施術3 leads to パート4. 施術6
                        ' ends the run at タイム.
                        Case "パート1"
                            inpパーマ.施術1.Focus()
                        Case "パート2"
                            inpパーマ.施術2.Focus()
                        Case "パート3"
                            inpパーマ.施術3.Focus()
                        Case "パート4"
                            inpパーマ.施術4.Focus()
                        Case "パート5"
                            inpパーマ.施術5.Focus()
                        Case "パート6"
                            inpパーマ.施術6.Focus()
                        Case "施術1"
                            inpパーマ.パート2.Focus()
                        Case "施術2"
                            inpパーマ.パート3.Focus()
                        Case "施術3"
                            inpパーマ.パート4.Focus()
                        Case "施術4"
                            inpパーマ.パート5.Focus()
                        Case "施術5"
                            inpパーマ.パート6.Focus()
                        Case "施術6"
                            inpパーマ.タイム.Focus()
                        ' タイム leads to メモ, the last stop. メモ has no case, so → there leaves focus
                        ' in place.
                        Case "タイム"
                            inpパーマ.メモ.Focus()
                    End Select

                ' The colour screen runs C薬液1, 薬液量1 … 薬液量4, タイム1, C技術2, C薬液5, 薬液量5 … 薬液量8, タイム2,
                ' メモ.
                Case "inpカラー"

                    Select Case .Obj.Text

                        ' The entries from スタイル to 金額2 are the same as in the ↓ table, including
                        ' 担当1 leading back to itself.
                        Case "スタイル"
                            inpカラー.担当1.Focus()
                        Case "担当1"
                            inpカラー.担当1.Focus()
                        Case "技術1"
                            inpカラー.C薬液1.Focus()
                        Case "C技術1"
                            inpカラー.C薬液1.Focus()
                        Case "技術2"
                            inpカラー.C薬液5.Focus()
                        Case "C技術2"
                            inpカラー.C薬液5.Focus()
                        Case "レジ項目"
                            inpカラー.金額.Focus()
                        Case "金額"
                            inpカラー.担当1.Focus()
                        Case "レジ項目1"
                            inpカラー.金額1.Focus()
                        Case "金額1"
                            inpカラー.C薬液1.Focus()
                        Case "レジ項目2"
                            inpカラー.金額2.Focus()
                        Case "金額2"
                            inpカラー.C薬液5.Focus()
                        ' Each C薬液n moves to its 薬液量n, so a chemical box is always followed by its
                        ' amount.
                        Case "C薬液1"
                            inpカラー.薬液量1.Focus()
                        Case "C薬液2"
                            inpカラー.薬液量2.Focus()
                        Case "C薬液3"
                            inpカラー.薬液量3.Focus()
                        Case "C薬液4"
                            inpカラー.薬液量4.Focus()
                        Case "C薬液5"
                            inpカラー.薬液量5.Focus()
                        Case "C薬液6"
                            inpカラー.薬液量6.Focus()
                        Case "C薬液7"
                            inpカラー.薬液量7.Focus()
                        Case "C薬液8"
                            inpカラー.薬液量8.Focus()
                        ' タイム1 hands over to C技術2, whose own entry leads to C薬液5, the head of the
                        ' second block.
                        Case "タイム1"
                            inpカラー.C技術2.Focus()
                        ' Inside a block, each 薬液量n moves to C薬液(n+1). 薬液量4 leaves the first block
                        ' for タイム1, and 薬液量8 leaves the second block for タイム2.
                        Case "薬液量1"
                            inpカラー.C薬液2.Focus()
                        Case "薬液量2"
                            inpカラー.C薬液3.Focus()
                        Case "薬液量3"
                            inpカラー.C薬液4.Focus()
                        Case "薬液量4"
                            inpカラー.タイム1.Focus()
                        Case "薬液量5"
                            inpカラー.C薬液6.Focus()
                        Case "薬液量6"
                            inpカラー.C薬液7.Focus()
                        Case "薬液量7"
                            inpカラー.C薬液8.Focus()
                        Case "薬液量8"
                            inpカラー.タイム2.Focus()
                        Case "タイム2"
                            inpカラー.メモ.Focus()
                    End Select

                ' The customer, memo and QA screens have no → order, so on them → and Enter only
                ' reset the colours.
                Case Else
            End Select

        End With
    End Sub
    Private Sub Inpかな_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub

    Private Sub Inpかな_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus

    End Sub

    ''' <summary>
    ''' Builds the keyboard once per form instance. It sizes btnKana, shows the form top-most, fills
    ''' Hiragana, creates both grids in index order, adds them in one batch, and only then sets the
    ''' texts and hides blank keys. Each text comes from Hiragana by index, so the loop order here
    ''' fixes where each character appears, and swapping the two loops would transpose the layout.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This makes 110 slots, indices 0 to 109, matching the 55 + 55 buttons the two grid loops
        ' create. Changing InitPos, the spans or the row count without resizing this either
        ' overflows the array or leaves empty slots for AddRange.
        ReDim btnKana(109)
        ' TopMost is set before Show, so the window stays above other windows from the moment it
        ' appears. 閉じる clears it again before hiding.
        Me.TopMost = True
        ' The form is shown before the keys exist, and the DoEvents calls in the loops keep
        ' messages flowing while the keys are built.
        Me.Show()

        ' i is shared by both grid loops and ends at 110, which also bounds the text loop further
        ' down.
        Dim i As Integer = 0
        ' Hiragana is filled before any button exists. The texts are copied onto the buttons only
        ' after AddRange.
        Call SetHiragana()
        ' Layout stays suspended until all 110 buttons have been added in the single AddRange
        ' call.
        Me.SuspendLayout() '必要に応じて携わる

        ' Columns run right to left from x 315 down to x 15 in steps of 30, giving 11 columns.
        ' Each column holds 5 rows at y 40, 70, 100, 130 and 160, so this block makes 55 buttons.
        ' The index is column × 5 + row, counting columns from the right: index 7 (く) is column 1,
        ' row 2, at (285, 100).
        For idx_x As Integer = InitPosX To 15 Step -btnSpanX
            ' Rows run from 40 to 40 + 30 × 4 = 160 in steps of 30, which gives five rows. i
            ' therefore advances down each column before the outer loop moves one column to the
            ' left.
            For idx_y As Integer = InitPosY To InitPosY + btnSpanY * 4 Step btnSpanY
                btnKana(i) = New System.Windows.Forms.Button()
                ' Each button name carries its index; for example, the 9 key is btnKana96.
                btnKana(i).Name = "btnKana" & i.ToString()
                btnKana(i).Size = New System.Drawing.Size(btnWidth, btnHeight)
                ' Keys are white on black. UseVisualStyleBackColor is set to False so that this
                ' BackColor is painted instead of the system button style.
                btnKana(i).BackColor = System.Drawing.Color.Black
                btnKana(i).ForeColor = System.Drawing.Color.White
                btnKana(i).Location = New System.Drawing.Point(idx_x, idx_y)
                btnKana(i).TextAlign = System.Drawing.ContentAlignment.MiddleRight
                btnKana(i).UseVisualStyleBackColor = False
                ' Every key shares this one handler, which tells keys apart only by their text, so
                ' two keys with the same text behave the same.
                AddHandler btnKana(i).Click, AddressOf BtnKana_Click
                i += 1

                System.Windows.Forms.Application.DoEvents() '処理を他に譲る
            Next
        Next
        ' The second block repeats the same 11 × 5 grid from y 200 to y 320 and carries the index
        ' on from 55, so the two blocks together fill exactly 110 slots. Index 96 (9) is 41 past
        ' 55, which is column 8, row 1, at (75, 230).
        For idx_x As Integer = InitPosX To 15 Step -btnSpanX
            ' Rows here run from 200 to 320. With 24-pixel keys, the last row ends at y 344.
            For idx_y As Integer = InitPosY2 To InitPosY2 + btnSpanY * 4 Step btnSpanY
                btnKana(i) = New System.Windows.Forms.Button()
                btnKana(i).Name = "btnKana" & i.ToString()
                btnKana(i).Size = New System.Drawing.Size(btnWidth, btnHeight)
                btnKana(i).BackColor = System.Drawing.Color.Black
                btnKana(i).ForeColor = System.Drawing.Color.White
                btnKana(i).Location = New System.Drawing.Point(idx_x, idx_y)
                btnKana(i).TextAlign = System.Drawing.ContentAlignment.MiddleRight
                btnKana(i).UseVisualStyleBackColor = False
                AddHandler btnKana(i).Click, AddressOf BtnKana_Click
                i += 1

                System.Windows.Forms.Application.DoEvents() '処理を他に譲る
            Next
        Next
        ' All buttons are added at once and their texts are assigned afterwards. By the time the
        ' text loop runs, i is 110.
        Me.Controls.AddRange(btnKana)
        ' ResumeLayout(False) ends the suspension without forcing an immediate layout pass. Every
        ' button already carries an absolute Location.
        Me.ResumeLayout(False) '必要に応じて携わる
        Dim k As Integer
        ' Only indices 0 to i − 1 of Hiragana are read, so it must have at least i entries.
        For k = 0 To i - 1

            ' Each key k gets Hiragana(k). For example, btnKana(92) gets →, which makes it the
            ' field-advance command.
            btnKana(k).Text = Hiragana(k)
            ' Empty texts are hidden rather than removed, so the remaining keys keep their grid
            ' positions. The half-width and full-width spaces at 53 and 54 are not empty, so they
            ' stay visible and type a space.
            If Hiragana(k) = "" Then btnKana(k).Visible = False

        Next
    End Sub
    ''' <summary>
    ''' Index k among the first 55 entries lands at column k \ 5, counted from the right, and at row
    ''' k Mod 5, so each run of five forms one column read top to bottom. あ to お sit at x 315 and か
    ''' to こ at x 285, continuing left to ん, the hidden slots and the two spaces at x 15. Entries 55
    ''' to 109 follow the same rule in the lower block, shifted by 55.
    ''' </summary>
    Private Sub SetHiragana()
        Hiragana(0) = "あ"
        Hiragana(1) = "い"
        Hiragana(2) = "う"
        Hiragana(3) = "え"
        Hiragana(4) = "お"
        Hiragana(5) = "か"
        Hiragana(6) = "き"
        Hiragana(7) = "く"
        Hiragana(8) = "け"
        Hiragana(9) = "こ"
        Hiragana(10) = "さ"
        Hiragana(11) = "し"
        Hiragana(12) = "す"
        Hiragana(13) = "せ"
        Hiragana(14) = "そ"
        Hiragana(15) = "た"
        Hiragana(16) = "ち"
        Hiragana(17) = "つ"
        Hiragana(18) = "て"
        Hiragana(19) = "と"
        Hiragana(20) = "な"
        Hiragana(21) = "に"
        Hiragana(22) = "ぬ"
        Hiragana(23) = "ね"
        Hiragana(24) = "の"
        Hiragana(25) = "は"
        Hiragana(26) = "ひ"
        Hiragana(27) = "ふ"
        Hiragana(28) = "へ"
        Hiragana(29) = "ほ"
        Hiragana(30) = "ま"
        Hiragana(31) = "み"
        Hiragana(32) = "む"
        Hiragana(33) = "め"
        Hiragana(34) = "も"
        Hiragana(35) = "や"
        ' Empty entries hide their button in Load but keep the slot, so ゆ and よ stay on the rows
        ' of う and お.
        Hiragana(36) = ""
        Hiragana(37) = "ゆ"
        Hiragana(38) = ""
        Hiragana(39) = "よ"

        ' ら to ろ fill column 8 at x 75. わ, ゐ, a hidden slot, ゑ and を fill column 9 at x 45.
        Hiragana(40) = "ら"
        Hiragana(41) = "り"
        Hiragana(42) = "る"
        Hiragana(43) = "れ"
        Hiragana(44) = "ろ"
        Hiragana(45) = "わ"
        Hiragana(46) = "ゐ"
        Hiragana(47) = ""
        Hiragana(48) = "ゑ"
        Hiragana(49) = "を"
        ' ん sits at the top of the leftmost column (x 15, y 40). The two hidden slots below it
        ' keep the half-width space at y 130 and the full-width space at y 160.
        Hiragana(50) = "ん"
        Hiragana(51) = ""
        Hiragana(52) = ""
        Hiragana(53) = " "
        Hiragana(54) = "　"

        ' The lower block starts here at (315, 200). が to ご, ざ to ぞ, だ to ど, ば to ぼ and ぱ to ぽ
        ' fill the five right-hand columns, and small ゃ to ょ fill the sixth, at x 165.
        Hiragana(55) = "が"
        Hiragana(56) = "ぎ"
        Hiragana(57) = "ぐ"
        Hiragana(58) = "げ"
        Hiragana(59) = "ご"
        Hiragana(60) = "ざ"
        Hiragana(61) = "じ"
        Hiragana(62) = "ず"
        Hiragana(63) = "ぜ"
        Hiragana(64) = "ぞ"
        Hiragana(65) = "だ"
        Hiragana(66) = "ぢ"
        Hiragana(67) = "づ"
        Hiragana(68) = "で"
        Hiragana(69) = "ど"
        Hiragana(70) = "ば"
        Hiragana(71) = "び"
        Hiragana(72) = "ぶ"
        Hiragana(73) = "べ"
        Hiragana(74) = "ぼ"
        Hiragana(75) = "ぱ"
        Hiragana(76) = "ぴ"
        Hiragana(77) = "ぷ"
        Hiragana(78) = "ぺ"
        Hiragana(79) = "ぽ"
        Hiragana(80) = "ゃ"
        Hiragana(81) = "ぃ"
        Hiragana(82) = "ゅ"
        Hiragana(83) = "ぇ"
        Hiragana(84) = "ょ"

        ' Entries 85 to 89 hide the whole seventh column of the lower block, at x 135, which
        ' leaves a gap between the kana and the symbol keys.
        Hiragana(85) = ""
        Hiragana(86) = ""
        Hiragana(87) = ""
        Hiragana(88) = ""
        Hiragana(89) = ""

        ' Entries 90 to 94 form the column at x 105: - at y 200, + at 230, → at 260, ↓ at 290 and
        ' a hidden slot at 320.
        Hiragana(90) = "-"
        Hiragana(91) = "+"

        ' These two texts are matched literally in BtnKana_Click as commands, so they never reach
        ' a field. Changing them turns them into ordinary characters.
        Hiragana(92) = "→"
        Hiragana(93) = "↓"
        Hiragana(94) = ""
        ' * tops the x 75 column above 9, 6, 3 and ., since 95 − 55 = 40 places it at column 8,
        ' row 0.
        Hiragana(95) = "*"
        ' With the grid order, this puts 7 4 1 0 top to bottom in the leftmost column (x 15), / 8
        ' 5 2 at x 45 and * 9 6 3 . at x 75. The result is a keypad with 7, 8, 9 on one row.
        Hiragana(96) = "9"     '数字表示
        Hiragana(97) = "6"
        Hiragana(98) = "3"
        Hiragana(99) = "."
        Hiragana(100) = "/"
        Hiragana(101) = "8"
        Hiragana(102) = "5"
        Hiragana(103) = "2"
        Hiragana(104) = ""
        Hiragana(105) = ""
        Hiragana(106) = "7"
        Hiragana(107) = "4"
        Hiragana(108) = "1"
        Hiragana(109) = "0"

        Hiragana(110) = "25"
        Hiragana(111) = "20"
        Hiragana(119) = "15"
        Hiragana(113) = "15"
        Hiragana(114) = "5"
        Hiragana(115) = "前処理"
        Hiragana(116) = "再塗布"
        Hiragana(117) = ""
        Hiragana(118) = ""
        Hiragana(119) = ""
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs)

    End Sub
    ''' <summary>
    ''' Only the field named by Frm and Obj is emptied. Obj values not listed are ignored.
    ''' </summary>
    Private Sub データクリア_Click(sender As Object, e As EventArgs) Handles データクリア.Click
        ' The routing mirrors BtnKana_Click, but every case assigns an empty string, so the box
        ' ends empty whatever it held. Clearing an already empty box just sets it empty again.
        Select Case Frm.Text
            Case "data顧客"

                Select Case Obj.Text
                    Case "No"
                        data顧客.No.Text = ""
                    Case "名前"
                        data顧客.名前.Text = ""
                    Case "なまえ"
                        data顧客.なまえ.Text = ""
                    Case "Zip"
                        data顧客.Zip.Text = ""
                    Case "電話番号"
                        data顧客.電話番号.Text = ""
                End Select

            Case "inpカット", "Inpカット"
                Select Case Obj.Text
                    Case "スタイル"
                        inpカット.スタイル.Text = ""
                        DGV候補表示("inpカット", "スタイル", inpカット.スタイル.Text)
                    Case "Memo"
                        inpカット.メモ.Text = ""
                        DGV候補表示("inpカット", "スタイル", inpカット.メモ.Text)
                End Select
            Case "inpパーマ"
                Select Case Obj.Text
                    Case "スタイル"
                        inpパーマ.スタイル.Text = ""
                        ' Clearing a suggestion field refreshes the list with empty text.
                        DGV候補表示("inpパーマ", "スタイル", inpパーマ.スタイル.Text)
                    Case "技術"
                        inpパーマ.技術.Text = ""
                        DGV候補表示("inpパーマ", "技術", inpパーマ.技術.Text)
                    ' s項目 and G項目 appear here even though keys never type into those boxes, so
                    ' this button is the only path in this form that changes them.
                    Case "s項目"
                        inpパーマ.S項目.Text = ""
                    Case "S金額"
                        inpパーマ.S金額.Text = ""
                    Case "G項目"
                        inpパーマ.G項目.Text = ""
                    Case "g金額"
                        inpパーマ.G金額.Text = ""
                    ' The 薬液, 薬液量, パート, 施術, タイム and メモ boxes are cleared without a DGV候補表示 call,
                    ' unlike スタイル and 技術 above, so no suggestion refresh follows.
                    Case "薬液1"
                        inpパーマ.薬液1.Text = ""
                    Case "薬液2"
                        inpパーマ.薬液2.Text = ""
                    Case "薬液3"
                        inpパーマ.薬液3.Text = ""
                    Case "薬液4"
                        inpパーマ.薬液4.Text = ""
                    Case "薬液5"
                        inpパーマ.薬液5.Text = ""
                    Case "薬液6"
                        inpパーマ.薬液6.Text = ""
                    Case "薬液7"
                        inpパーマ.薬液7.Text = ""
                    Case "薬液8"
                        inpパーマ.薬液8.Text = ""
                    Case "薬液量1"
                        inpパーマ.薬液量1.Text = ""
                    Case "薬液量2"
                        inpパーマ.薬液量2.Text = ""
                    Case "薬液量3"
                        inpパーマ.薬液量3.Text = ""
                    Case "薬液量4"
                        inpパーマ.薬液量4.Text = ""
                    Case "薬液量5"
                        inpパーマ.薬液量5.Text = ""
                    Case "薬液量6"
                        inpパーマ.薬液量6.Text = ""
                    Case "薬液量7"
                        inpパーマ.薬液量7.Text = ""
                    Case "薬液量8"
                        inpパーマ.薬液量8.Text = ""
                    Case "パート1"
                        inpパーマ.パート1.Text = ""
                    Case "パート2"
                        inpパーマ.パート2.Text = ""
                    Case "パート3"
                        inpパーマ.パート3.Text = ""
                    Case "パート4"
                        inpパーマ.パート4.Text = ""
                    Case "パート5"
                        inpパーマ.パート5.Text = ""
                    Case "パート6"
                        inpパーマ.パート6.Text = ""
                    Case "施術1"
                        inpパーマ.施術1.Text = ""
                    Case "施術2"
                        inpパーマ.施術2.Text = ""
                    Case "施術3"
                        inpパーマ.施術3.Text = ""
                    Case "施術4"
                        inpパーマ.施術4.Text = ""
                    Case "施術5"
                        inpパーマ.施術5.Text = ""
                    Case "施術6"
                        inpパーマ.施術6.Text = ""
                    Case "タイム"
                        inpパーマ.タイム.Text = ""
                    Case "メモ"
                        inpパーマ.メモ.Text = ""
                End Select

            ' On the colour screen, no clear is followed by a suggestion refresh. The aliases 技術1
            ' and 技術2 clear the C-prefixed boxes, as they do when typing.
            Case "inpカラー"
                Select Case Obj.Text
                    Case "スタイル"
                        inpカラー.スタイル.Text = ""
                    Case "担当1"
                        inpカラー.担当1.Text = ""
                    Case "技術1"
                        inpカラー.C技術1.Text = ""
                    Case "C技術1"
                        inpカラー.C技術1.Text = ""
                    Case "技術2"
                        inpカラー.C技術2.Text = ""
                    Case "C技術2"
                        inpカラー.C技術2.Text = ""
                    Case "レジ項目"
                        inpカラー.レジ項目.Text = ""
                    Case "金額"
                        inpカラー.金額.Text = ""
                    Case "レジ項目1"
                        inpカラー.レジ項目1.Text = ""
                    Case "金額1"
                        inpカラー.金額1.Text = ""
                    Case "レジ項目2"
                        inpカラー.レジ項目2.Text = ""
                    Case "金額2"
                        inpカラー.金額2.Text = ""
                    ' Only the C-prefixed 薬液 names are listed here. With Obj set to a short name
                    ' such as 薬液1, this button clears nothing on the colour screen.
                    Case "C薬液1"
                        inpカラー.C薬液1.Text = ""
                    Case "C薬液2"
                        inpカラー.C薬液2.Text = ""
                    Case "C薬液3"
                        inpカラー.C薬液3.Text = ""
                    Case "C薬液4"
                        inpカラー.C薬液4.Text = ""
                    Case "C薬液5"
                        inpカラー.C薬液5.Text = ""
                    Case "C薬液6"
                        inpカラー.C薬液6.Text = ""
                    Case "C薬液7"
                        inpカラー.C薬液7.Text = ""
                    Case "C薬液8"
                        inpカラー.C薬液8.Text = ""
                    Case "タイム1"
                        inpカラー.タイム1.Text = ""
                    Case "薬液量1"
                        inpカラー.薬液量1.Text = ""
                    Case "薬液量2"
                        inpカラー.薬液量2.Text = ""
                    Case "薬液量3"
                        inpカラー.薬液量3.Text = ""
                    Case "薬液量4"
                        inpカラー.薬液量4.Text = ""
                    Case "薬液量5"
                        inpカラー.薬液量5.Text = ""
                    Case "薬液量6"
                        inpカラー.薬液量6.Text = ""
                    Case "薬液量7"
                        inpカラー.薬液量7.Text = ""
                    Case "薬液量8"
                        inpカラー.薬液量8.Text = ""
                    Case "タイム2"
                        inpカラー.タイム2.Text = ""
                    Case "メモ"
                        inpカラー.メモ.Text = ""

                End Select

            ' The memo screen clears only inpMemo. Any other Obj value falls to the empty Case
            ' Else.
            Case "dataメモ"

                Select Case Obj.Text
                    Case "inpMemo"
                        dataメモ.inpMemo.Text = ""
                    Case Else
                End Select

            Case "dataQA"
                Select Case Obj.Text

                    ' Q and A clear the Question or Answer element at frm候補.lbl_Index, converted
                    ' from its text in the same way as when typing.
                    Case "Q"
                        DataQA.Question(frm候補.lbl_Index.Text).Text = ""
                    Case "A"
                        DataQA.Answer(frm候補.lbl_Index.Text).Text = ""
                    Case "Q1"
                        DataQA.Q1.Text = ""
                    Case "Q2"
                        DataQA.Q2.Text = ""
                    Case "Q3"
                        DataQA.Q3.Text = ""
                    Case "Q4"
                        DataQA.Q4.Text = ""
                    Case "Q5"
                        DataQA.Q5.Text = ""
                    Case "Q6"
                        DataQA.Q6.Text = ""
                    Case "Q7"
                        DataQA.Q7.Text = ""
                    Case "Q8"
                        DataQA.Q8.Text = ""
                    Case "Q9"
                        DataQA.Q9.Text = ""
                    Case "Q10"
                        DataQA.Q10.Text = ""
                    Case "A1"
                        DataQA.A1.Text = ""
                    Case "A2"
                        DataQA.A2.Text = ""
                    Case "A3"
                        DataQA.A3.Text = ""
                    Case "A4"
                        DataQA.A4.Text = ""
                    Case "A5"
                        DataQA.A5.Text = ""
                    Case "A6"
                        DataQA.A6.Text = ""
                    Case "A7"
                        DataQA.A7.Text = ""
                    Case "A8"
                        DataQA.A8.Text = ""
                    Case "A9"
                        DataQA.A9.Text = ""
                    Case "A10"
                        DataQA.A10.Text = ""
                End Select
        End Select


    End Sub


    ''' <summary>
    ''' Runs when Kbd_Enter is clicked. It performs a lookup or a save for the current customer or
    ''' memo field, then calls NextControl. The perm and colour screens have no case here, so on
    ''' them Enter behaves exactly like →.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles Kbd_Enter.Click
        Select Case Frm.Text
            Case "data顧客"

                Select Case Obj.Text
                    Case "No"
                        ' Val gives 0 for empty or non-numeric text, so カルテ表示 runs only for a
                        ' positive number.
                        If Val(data顧客.No.Text) > 0 Then カルテ表示(False)

                    ' 名前 and なまえ both call 名前検索, each with the text of its own box.
                    Case "名前"
                        名前検索(data顧客.名前.Text)
                    Case "なまえ"
                        名前検索(data顧客.なまえ.Text)
                    ' 郵便検索 runs first, and data顧客Max runs after it.
                    Case "Zip"
                        郵便検索(data顧客.Zip.Text)
                        data顧客Max()
                    ' 電話番号keypress receives the whole number typed so far, not a single key.
                    Case "電話番号"
                        電話番号keypress(data顧客.電話番号.Text)

                End Select

            ' Enter on the cut screen does nothing here beyond the NextControl call at the end.
            Case "inpカット"
            ' On the memo screen, any Obj other than inpMemo does nothing before NextControl.
            Case "dataメモ"

                Select Case Obj.Text
                    Case "inpMemo"
                        メモデータ保存(CInt(dataメモ.InpNo.Text))
                        ' This line is reached only after the save above returns. CInt on InpNo
                        ' throws for non-numeric text, which leaves the memo box visible.
                        dataメモ.inpMemo.Visible = False
                    Case Else
                End Select

            ' No dataQA field has an Enter action. Q1 has an empty case, and the others fall to
            ' Case Else.
            Case "dataQA"

                Select Case Obj.Text
                    Case "Q1"

                    Case Else
                End Select

        End Select

        ' Enter always advances through NextControl after its per-field action. For screens
        ' NextControl has no case for, such as data顧客, this only resets the box colours.
        Call NextControl()
    End Sub

    Private Sub Inpかな_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus

    End Sub

    Private Sub Inpかな_MouseHover(sender As Object, e As EventArgs) Handles Me.MouseHover
        ' Hovering over the keyboard window pulls focus to it.
        Me.Focus()
    End Sub

    ''' <summary>
    ''' After the form is hidden, the KanaKey button on カルテ is greyed, with Silver text on a
    ''' Gainsboro background.
    ''' </summary>
    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        ' TopMost is dropped before カルテ takes focus, and DoEvents lets that focus change be
        ' processed before the form hides.
        Me.TopMost = False
        カルテ.Focus()
        System.Windows.Forms.Application.DoEvents() '処理を他に譲る
        ' The form is hidden rather than closed, so it keeps its 110 buttons and Load does not run
        ' again the next time it is shown.
        Me.Hide()
        カルテ.KanaKey.ForeColor = Color.Silver
        カルテ.KanaKey.BackColor = Color.Gainsboro
    End Sub

    Private Sub Panel1_Paint_1(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub 削除_Click(sender As Object, e As EventArgs) Handles 削除.Click

    End Sub
End Class
