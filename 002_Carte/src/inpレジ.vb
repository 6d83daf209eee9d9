' Builds a grid of receipt lines at first load and lets one line's cell be edited at a time. There
' are eight label arrays, one per column, with rows 1 to KaikeiKoumokuMax placed under each
' column's header label. Each cell's click handler records its row in IndexNum (or 種別Index), hides
' every editor through InpVisible_False, and moves a single shared editor over that row.
' Committing the editor writes back to the row's label and, for some columns, to M_設定 arrays or a
' save routine. Staff names come from T_スタッフ. TblNum picks which stored receipt table, 0 to 10, is
' shown, and its value sets the form's color and toolbar.
Imports System.Management
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports Carte.M_設定
Imports Carte.Module1

Partial Public Class inpレジ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the row arrays and the shared button arrays, wires their handlers, then runs the
    ''' loaders and reads the print offsets; everything after the early exit must run only once per
    ''' form instance.
    ''' </summary>
    Private Sub Inpレジ_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim i As Integer
        ' Under Mono the Load runs again whenever the form's window is made anew (as after LoginForm
        ' takes it out of カルテ's MDI area for 会計's journal edit): the rows built the first time
        ' stay, shown and filled. Mono stacks the new windows in reverse, the rows over the line
        ' editors; a control leaving and joining the form has Mono stack them all again.
        If 金額 IsNot Nothing Then
            Controls.Remove(RESERVAID(KaikeiKoumokuMax))
            Controls.Add(RESERVAID(KaikeiKoumokuMax))
            ' Leaving here keeps the first arrays and handlers; running on would build a second
            ' set of rows and add every Keisan and Zougen handler twice.
            Exit Sub
        End If

        ' Each array has KaikeiKoumokuMax + 1 slots and slot 0 stays empty, so the rows are 1 to
        ' KaikeiKoumokuMax.
        ReDim 項目番号(KaikeiKoumokuMax)
        ReDim 項目(KaikeiKoumokuMax)
        ReDim 施術時間(KaikeiKoumokuMax)
        ReDim 種別(KaikeiKoumokuMax)
        ReDim 金額(KaikeiKoumokuMax)
        ReDim 税額(KaikeiKoumokuMax)
        ReDim 担当者(KaikeiKoumokuMax)
        ReDim アシスタント(KaikeiKoumokuMax)

        ReDim RESERVAID(KaikeiKoumokuMax)

        ' Slot 0 is unused, so the loop below covers the nine buttons 計算1 to 計算9.
        ReDim Keisan(9)
        Keisan(1) = 計算1
        Keisan(2) = 計算2
        Keisan(3) = 計算3
        Keisan(4) = 計算4
        Keisan(5) = 計算5
        Keisan(6) = 計算6
        Keisan(7) = 計算7
        Keisan(8) = 計算8
        Keisan(9) = 計算9

        ' All nine buttons share Keisan_Click, which works out which one was pressed by comparing
        ' the sender with each slot.
        For i = 1 To Keisan.Length - 1
            AddHandler Keisan(i).Click, AddressOf Keisan_Click
        Next i
        'メンバーアレイの定義--------------------------------------------------------------
        ReDim Zougen(5)
        ' The five 増減 buttons use slots 1 to 5 and share one click handler, like the Keisan
        ' buttons.
        Zougen(1) = 増減1
        Zougen(2) = 増減2
        Zougen(3) = 増減3
        Zougen(4) = 増減4
        Zougen(5) = 増減5
        For i = 1 To Zougen.Length - 1
            AddHandler Zougen(i).Click, AddressOf Zougen_Click
        Next i

        ' The five item boxes share one KeyPress handler, and the loop at 70 does the same for the
        ' five value boxes.
        ReDim Zougen_Koumoku(5)
        Zougen_Koumoku(1) = 増減項目1
        Zougen_Koumoku(2) = 増減項目2
        Zougen_Koumoku(3) = 増減項目3
        Zougen_Koumoku(4) = 増減項目4
        Zougen_Koumoku(5) = 増減項目5
        For i = 1 To Zougen_Koumoku.Length - 1
            AddHandler Zougen_Koumoku(i).KeyPress, AddressOf Zougen_Koumoku_KeyPress
        Next i

        ReDim Zougen_Suuchi(5)
        Zougen_Suuchi(1) = 増減数値1
        Zougen_Suuchi(2) = 増減数値2
        Zougen_Suuchi(3) = 増減数値3
        Zougen_Suuchi(4) = 増減数値4
        Zougen_Suuchi(5) = 増減数値5
        For i = 1 To Zougen_Suuchi.Length - 1
            AddHandler Zougen_Suuchi(i).KeyPress, AddressOf Zougen_Suuchi_KeyPress
        Next i

        ' Layout is held until ResumeLayout(False) at the end, so the many AddRange calls do not
        ' lay out the form one by one.
        Me.SuspendLayout()

        'Controls.Add(項目番号(i))でコントロールを追加
        For i = 1 To 項目番号.Length - 1
            項目番号(i) = New System.Windows.Forms.Label()
            項目番号(i).Name = "Namae" & i.ToString
            項目番号(i).Size = New Size(lbl番号.Width - 1, LblHeight)
            項目番号(i).Location = New Point(lbl番号.Left, i * LblHeight + InitPosY)
            項目番号(i).BorderStyle = BorderStyle.Fixed3D
            項目番号(i).Text = Trim(Str(i))
            項目番号(i).TextAlign = ContentAlignment.MiddleCenter
            ' 項目番号_Click has no body, so the number cells react to nothing.
            AddHandler 項目番号(i).Click, AddressOf 項目番号_Click
        Next

        'Controls.Add(項目(i))でコントロールを追加
        Me.Controls.AddRange(項目番号)
        ' Every column uses the same row top, i * LblHeight + InitPosY; with LblHeight 20 and
        ' InitPosY 50, row 3 sits at 110. The editors use InitPosY + LblHeight * IndexNum, which
        ' gives the same top.
        For i = 1 To 項目.Length - 1
            項目(i) = New System.Windows.Forms.Label()
            項目(i).Name = "Namae" & i.ToString
            項目(i).Size = New Size(lbl項目.Width - 1, LblHeight)
            項目(i).Location = New Point(lbl項目.Left, i * LblHeight + InitPosY)
            項目(i).BorderStyle = BorderStyle.Fixed3D
            項目(i).TextAlign = ContentAlignment.MiddleRight
            ' The double click only records the row; the single click opens the editor, and only
            ' on rows colored PaleGoldenrod.
            AddHandler 項目(i).DoubleClick, AddressOf 項目_DoubleClick
            AddHandler 項目(i).Click, AddressOf 項目_Click
        Next
        Me.Controls.AddRange(項目)

        'Controls.Add(金額(i))でコントロールを追加
        For i = 1 To 金額.Length - 1
            金額(i) = New System.Windows.Forms.Label()
            金額(i).Name = "Namae" & i.ToString
            金額(i).Size = New Size(43, LblHeight)
            金額(i).Location = New Point(lbl金額.Left, i * LblHeight + InitPosY)
            金額(i).BorderStyle = BorderStyle.Fixed3D
            金額(i).TextAlign = ContentAlignment.MiddleRight
            AddHandler 金額(i).Click, AddressOf 金額_Click
        Next
        Me.Controls.AddRange(金額)

        'Controls.Add(税額(i))でコントロールを追加
        For i = 1 To 税額.Length - 1
            税額(i) = New System.Windows.Forms.Label()
            税額(i).Name = "Namae" & i.ToString
            税額(i).Size = New Size(31, LblHeight)
            税額(i).Location = New Point(lbl税額.Left, i * LblHeight + InitPosY)
            税額(i).BorderStyle = BorderStyle.Fixed3D
            税額(i).TextAlign = ContentAlignment.MiddleRight
            ' 税額_Click has no body, so the tax cells cannot be edited here.
            AddHandler 税額(i).Click, AddressOf 税額_Click
        Next
        Me.Controls.AddRange(税額)

        'Controls.Add(担当者(i))でコントロールを追加
        For i = 1 To 担当者.Length - 1
            担当者(i) = New System.Windows.Forms.Label()
            担当者(i).Name = "Namae" & i.ToString
            担当者(i).Size = New Size(76, LblHeight)
            担当者(i).Location = New Point(lbl担当者.Left, i * LblHeight + InitPosY)
            担当者(i).BorderStyle = BorderStyle.Fixed3D
            担当者(i).TextAlign = ContentAlignment.MiddleCenter
            AddHandler 担当者(i).Click, AddressOf 担当者_Click
        Next
        Me.Controls.AddRange(担当者)

        'Controls.Add(アシスタント(i))でコントロールを追加
        For i = 1 To アシスタント.Length - 1
            アシスタント(i) = New System.Windows.Forms.Label()
            アシスタント(i).Name = "Namae" & i.ToString
            アシスタント(i).Size = New Size(76, LblHeight)
            アシスタント(i).Location = New Point(lblアシスタント.Left, i * LblHeight + InitPosY)
            アシスタント(i).BorderStyle = BorderStyle.Fixed3D
            アシスタント(i).TextAlign = ContentAlignment.MiddleCenter
            AddHandler アシスタント(i).Click, AddressOf アシスタント_Click
        Next
        Me.Controls.AddRange(アシスタント)

        'Controls.Add(種別(i))でコントロールを追加
        For i = 1 To 種別.Length - 1
            種別(i) = New System.Windows.Forms.Label()
            種別(i).Name = "Namae" & i.ToString
            種別(i).Size = New Size(31, LblHeight)
            種別(i).Location = New Point(lbl種別.Left, i * LblHeight + InitPosY)
            種別(i).BorderStyle = BorderStyle.Fixed3D
            種別(i).TextAlign = ContentAlignment.MiddleCenter
            種別(i).BackColor = Color.Transparent
            ' The type cells open their editor on double click every time, but on single click
            ' only when the same row's 項目 cell is PaleGoldenrod.
            AddHandler 種別(i).DoubleClick, AddressOf 種別_DoubleClick
            AddHandler 種別(i).Click, AddressOf 種別_Click
            AddHandler 種別(i).TextChanged, AddressOf 種別_TextChanged
        Next
        Me.Controls.AddRange(種別)

        'Controls.Add(施術時間(i))でコントロールを追加
        For i = 1 To 施術時間.Length - 1
            施術時間(i) = New System.Windows.Forms.Label()
            施術時間(i).Name = "Namae" & i.ToString
            施術時間(i).Size = New Size(31, LblHeight)
            施術時間(i).Location = New Point(lbl時間.Left, i * LblHeight + InitPosY)
            施術時間(i).BorderStyle = BorderStyle.Fixed3D
            施術時間(i).TextAlign = ContentAlignment.MiddleRight
            AddHandler 施術時間(i).DoubleClick, AddressOf 施術時間_DoubleClick
            AddHandler 施術時間(i).Click, AddressOf 施術時間_Click
        Next
        Me.Controls.AddRange(施術時間)

        'Controls.Add(RESERVAID(i))でコントロールを追加
        For i = 1 To RESERVAID.Length - 1
            ' The ID column is built last, so RESERVAID(KaikeiKoumokuMax) is the last control
            ' added, and the repeated Load removes and re-adds that control.
            RESERVAID(i) = New System.Windows.Forms.Label()
            RESERVAID(i).Name = "Namae" & i.ToString
            RESERVAID(i).Size = New Size(43, LblHeight)
            RESERVAID(i).Location = New Point(lblID.Left, i * LblHeight + InitPosY)
            RESERVAID(i).BorderStyle = BorderStyle.Fixed3D
            RESERVAID(i).TextAlign = ContentAlignment.MiddleRight
            AddHandler RESERVAID(i).Click, AddressOf RESERVAID_Click
        Next
        Me.Controls.AddRange(RESERVAID)

        Me.ResumeLayout(False)

        担当呼出()

        会計項目呼出()
        会計種別呼出()
        施術時間呼出()
        ' 担当呼出 fills the three staff lists; these loaders run only after every row label exists.
        RESERVAID呼出()

        レジ設定読込()
        レジ割引設定読込()

        '初期表示
        My.Application.DoEvents()
        Dim StrBuffer As New System.Text.StringBuilder(256)
        Dim intSize As Integer = StrBuffer.Capacity
        Dim bolRet As Boolean
        Dim DefaultPrinter As String = String.Empty
        ' GetDefaultPrinter writes into StrBuffer up to its 256-character capacity; when it
        ' returns False, DefaultPrinter stays empty.
        bolRet = GetDefaultPrinter(StrBuffer, intSize)
        If bolRet = True Then
            DefaultPrinter = StrBuffer.ToString()
        End If
        ' The saved print offsets are placed in the boxes before SetPrnProp2 is called.
        PrnPosX.Text = My.Settings.Rezi_PosX
        PrnPosY.Text = My.Settings.Rezi_PosY
        SetPrnProp2()

        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' w stays 0 unless the sender is one of the nine buttons; only a match is shown and saved, and
    ''' the panel closes either way.
    ''' </summary>
    Private Sub Keisan_Click(sender As Object, e As EventArgs)
        Dim w As Integer = 0
        For i = 1 To Keisan.Length - 1
            If Keisan(i).Equals(sender) Then
                InpNo.Text = i
                w = i
                Exit For
            End If
        Next

        ' For example, button 3 showing "X" sets InpNo to 3 and 設定合計金額 to "3：X" before レジ設定保存
        ' runs.
        If w > 0 Then
            設定合計金額.Text = Trim(Str(w)) & "：" & Keisan(w).Text
            レジ設定保存()
        End If

        合計設定.Visible = False
    End Sub
    Private Sub 項目番号_Click(sender As Object, e As EventArgs)


    End Sub
    ''' <summary>
    ''' After Exit For, i is the row that was clicked, and IndexNum.Text holds the same number as
    ''' text, which VB converts when it is used in arithmetic or as an index.
    ''' </summary>
    Private Sub 項目_Click(sender As Object, e As EventArgs)

        Dim i As Integer

        For i = 1 To 項目.Length - 1
            If 項目(i).Equals(sender) Then
                IndexNum.Text = i
                Exit For
            End If
        Next

        ' Only rows colored PaleGoldenrod can have their item text edited.
        If 項目(i).BackColor = Color.PaleGoldenrod Then
            inp項目.Top = InitPosY + LblHeight * IndexNum.Text
            inp項目.Left = lbl項目.Left

            ' Hiding every editor first means only one editor is ever visible and IndexNum belongs
            ' to that editor.
            InpVisible_False()

            inp項目.Text = 項目(IndexNum.Text).Text

            inp項目.Visible = True
        End If

    End Sub
    Private Sub 施術時間_DoubleClick(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Unlike 項目, this opens for any row; Inp施術時間呼出 runs before the row's current value is copied
    ''' into the box.
    ''' </summary>
    Private Sub 施術時間_Click(sender As Object, e As EventArgs)

        For i = 1 To 施術時間.Length - 1
            If 施術時間(i).Equals(sender) Then
                IndexNum.Text = i
                Exit For
            End If
        Next

        Inp施術時間.Top = InitPosY + LblHeight * IndexNum.Text
        Inp施術時間.Left = 施術時間(1).Left

        Inp施術時間呼出()

        InpVisible_False()

        Inp施術時間.Text = 施術時間(IndexNum.Text).Text
        Inp施術時間.Visible = True

    End Sub
    ''' <summary>
    ''' The chosen time goes to the row label and to M_設定.ReziSezyutuZikan at the same index, and is
    ''' then saved with 施術時間保存.
    ''' </summary>
    Private Sub Inp施術時間_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Inp施術時間.SelectedIndexChanged
        M_設定.ReziSezyutuZikan(IndexNum.Text) = Inp施術時間.SelectedItem
        施術時間(IndexNum.Text).Text = Inp施術時間.SelectedItem
        施術時間保存()
        Inp施術時間.Visible = False
    End Sub
    ''' <summary>
    ''' Only records the row; editing starts from the single click.
    ''' </summary>
    Private Sub 項目_DoubleClick(sender As Object, e As EventArgs)

        For i = 1 To 項目.Length - 1
            If 項目(i).Equals(sender) Then
                IndexNum.Text = i
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' The color test reads 項目(i) rather than 種別(i), so a type cell opens only when its line's item
    ''' cell is PaleGoldenrod.
    ''' </summary>
    Private Sub 種別_Click(sender As Object, e As EventArgs)
        Dim i As Integer

        For i = 1 To 種別.Length - 1
            If 種別(i).Equals(sender) Then
                種別Index.Text = i
                Exit For
            End If
        Next

        If 項目(i).BackColor = Color.PaleGoldenrod Then
            種別設定.Top = InitPosY + LblHeight * 種別Index.Text
            種別設定.Left = 種別(1).Left

            InpVisible_False()

            ' The type is two characters, a sign and a tax mark; "+込" sets 和差 to "+" and 税込抜 to
            ' "込". Shorter text leaves both buttons as they were.
            If Len(種別(種別Index.Text).Text) >= 2 Then
                和差.Text = 種別(種別Index.Text).Text.Substring(0, 1)
                税込抜.Text = 種別(種別Index.Text).Text.Substring(1, 1)
            End If

            種別設定.Visible = True

        End If
    End Sub
    Private Sub 種別_DoubleClick(sender As Object, e As EventArgs)

        For i = 1 To 種別.Length - 1
            If 種別(i).Equals(sender) Then
                種別Index.Text = i
                Exit For
            End If
        Next
        種別設定.Top = InitPosY + LblHeight * 種別Index.Text
        種別設定.Left = 種別(1).Left

        InpVisible_False()

        If Len(種別(種別Index.Text).Text) >= 2 Then
            和差.Text = 種別(種別Index.Text).Text.Substring(0, 1)
            税込抜.Text = 種別(種別Index.Text).Text.Substring(1, 1)
        End If

        種別設定.Visible = True

    End Sub
    ''' <summary>
    ''' The box and KeyPool are cleared, and the box takes focus so typed digits go straight in;
    ''' Inp金額_KeyPress commits them on Enter.
    ''' </summary>
    Private Sub 金額_Click(sender As Object, e As EventArgs)

        For i = 1 To 金額.Length - 1
            If 金額(i).Equals(sender) Then
                IndexNum.Text = i
                Exit For
            End If
        Next

        inp金額.Top = InitPosY + LblHeight * IndexNum.Text
        inp金額.Left = lbl金額.Left

        InpVisible_False()

        KeyPool = ""
        inp金額.Text = ""
        inp金額.Visible = True
        inp金額.Focus()

    End Sub
    Private Sub 税額_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The list is rebuilt on every click from Stuff(1) to Stuff(30), so it replaces what 担当呼出
    ''' loaded; positions 0 to 29 stay tied to staff numbers 1 to 30.
    ''' </summary>
    Private Sub 担当者_Click(sender As Object, e As EventArgs)

        Inp担当者.Items.Clear()

        For i = 1 To 担当者.Length - 1
            If 担当者(i).Equals(sender) Then
                IndexNum.Text = i
                Exit For
            End If
        Next
        Inp担当者.Top = InitPosY + LblHeight * IndexNum.Text
        Inp担当者.Left = lbl担当者.Left
        ' The line's name goes in before the list is filled, so that a blank line selects none of
        ' the blank slots: Mono opens the list at the selected entry, below the staff names.
        Inp担当者.Text = 担当者(IndexNum.Text).Text

        ' Empty staff slots become blank entries rather than being skipped, so each name keeps its
        ' position.
        For i = 1 To 30
            If Stuff(i) = vbNullString Then
                Inp担当者.Items.Add("")
            Else
                Inp担当者.Items.Add(Stuff(i))
            End If
        Next

        InpVisible_False()

        Inp担当者.Visible = True
    End Sub
    ''' <summary>
    ''' Works the same way as 担当者_Click, but for the assistant column and inpアシスタント.
    ''' </summary>
    Private Sub アシスタント_Click(sender As Object, e As EventArgs)

        inpアシスタント.Items.Clear()

        For i = 1 To アシスタント.Length - 1
            If アシスタント(i).Equals(sender) Then
                IndexNum.Text = i
                Exit For
            End If
        Next
        inpアシスタント.Top = InitPosY + LblHeight * IndexNum.Text
        inpアシスタント.Left = lblアシスタント.Left
        ' The line's name goes in before the list is filled, so that a blank line selects none of
        ' the blank slots: Mono opens the list at the selected entry, below the staff names.
        inpアシスタント.Text = アシスタント(IndexNum.Text).Text

        For i = 1 To 30
            If Stuff(i) = vbNullString Then
                inpアシスタント.Items.Add("")
            Else
                inpアシスタント.Items.Add(Stuff(i))
            End If
        Next

        InpVisible_False()

        inpアシスタント.Visible = True

    End Sub
    ''' <summary>
    ''' Anything other than "+" becomes "+", so the button always ends on one of the two signs.
    ''' </summary>
    Private Sub 和差_Click(sender As Object, e As EventArgs) Handles 和差.Click
        If 和差.Text = "+" Then
            和差.Text = "-"
        Else
            和差.Text = "+"
        End If

    End Sub
    ''' <summary>
    ''' Anything other than "込" becomes "込".
    ''' </summary>
    Private Sub 税込抜_Click(sender As Object, e As EventArgs) Handles 税込抜.Click
        If 税込抜.Text = "込" Then
            税込抜.Text = "別"
        Else
            税込抜.Text = "込"
        End If

    End Sub
    ''' <summary>
    ''' Val turns the stored row text back into an index; the two-character code goes to both the
    ''' label and ReziSyubetu.
    ''' </summary>
    Private Sub 種別決定_Click(sender As Object, e As EventArgs) Handles 種別決定.Click
        種別(Val(種別Index.Text)).Text = 和差.Text & 税込抜.Text
        ReziSyubetu(Val(種別Index.Text)) = 和差.Text & 税込抜.Text
        種別設定.Visible = False


    End Sub

    ''' <summary>
    ''' set担当者 is disabled with a wait cursor while the staff names load, and DoEvents lets that
    ''' change paint first.
    ''' </summary>
    Private Sub 担当呼出()
        set担当者.Cursor = Cursors.WaitCursor
        set担当者.Enabled = False
        My.Application.DoEvents()

        Dim cn As New System.Data.SqlClient.SqlConnection()
        Dim cm As New System.Data.SqlClient.SqlCommand()

        ' The connection string is SQL_FN_Dir, then "WebRsvCfg", then SQL_FN_Ext.
        cn.ConnectionString = SQL_FN_Dir & "WebRsvCfg" & SQL_FN_Ext
Retry:
        ' A failed Open shows the message, runs ChkSql and tries again; the loop ends only when
        ' Open succeeds.
        Try
            cn.Open()
        Catch ex As Exception
            If InStr(ex.Message, "オペレーティング システム エラー 5: ") <> 0 Then
            End If
            ChkErrMess(ex.Message)
            Message_Show(ex.Message)
            ChkSql()
            My.Application.DoEvents()
            GoTo Retry
        End Try


        cm.Connection = cn
        Dim i As Integer
        Dim str_i As String

        inp主担当者.Items.Clear()
        Inp担当者.Items.Clear()
        inpアシスタント.Items.Clear()

        ' The blank first entry puts staff number n at list position n, as long as every number
        ' returns a row.
        inp主担当者.Items.Add("")
        Inp担当者.Items.Add("")
        inpアシスタント.Items.Add("")
        For i = 1 To 30
            str_i = Trim(Str(i))
            Try
                ' The query runs three times per number, once for each list; an error for a number
                ' skips it in all three lists because the Catch is around all three adds.
                cm.CommandText = "SELECT スタッフ名 FROM T_スタッフ where 番号=" & str_i
                inp主担当者.Items.Add(cm.ExecuteScalar)
                Inp担当者.Items.Add(cm.ExecuteScalar)
                inpアシスタント.Items.Add(cm.ExecuteScalar)
            Catch ex As Exception
            End Try
        Next i

        ' The connection is closed and released before the button is enabled again.
        cn.Close()
        cn.Dispose()

        set担当者.Enabled = True
        set担当者.Cursor = Cursors.Default
        My.Application.DoEvents()

    End Sub


    ''' <summary>
    ''' On Enter, Val reads the leading number ("12a" gives 12) and Str adds a leading space for
    ''' positives, giving " 12"; then the box hides and 合計計算 recomputes the totals.
    ''' </summary>
    Private Sub Inp金額_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles inp金額.KeyPress
        If e.KeyChar = vbCr Then
            金額(IndexNum.Text).Text = Str(Val(inp金額.Text))
            inp金額.Visible = False
            inpレジ_KeyPress_Enabled = True
            合計計算()
            Me.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Change is the amount received minus the total; 10000 against 8640 gives 1360.
    ''' </summary>
    Private Sub Inp釣り銭_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles inp釣り銭.KeyPress
        If e.KeyChar = vbCr Then
            釣り銭.Text = Val(inp釣り銭.Text) - Val(合計.Text)
        End If
    End Sub
    Private Sub Inp釣り銭_TextChanged(sender As Object, e As EventArgs) Handles inp釣り銭.TextChanged

    End Sub
    ''' <summary>
    ''' Every cell handler calls this before showing its own editor.
    ''' </summary>
    Private Sub InpVisible_False()
        inp項目.Visible = False
        種別設定.Visible = False
        inp金額.Visible = False
        Inp担当者.Visible = False
        inpアシスタント.Visible = False
        Inp施術時間.Visible = False
        InpRESERVAID.Visible = False
    End Sub

    Private Sub Inp主担当者_SelectedIndexChanged(sender As Object, e As EventArgs) Handles inp主担当者.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' The chosen assistant is written to the recorded row and the list closes.
    ''' </summary>
    Private Sub Inpアシスタント_SelectedIndexChanged(sender As Object, e As EventArgs) Handles inpアシスタント.SelectedIndexChanged
        アシスタント(IndexNum.Text).Text = inpアシスタント.SelectedItem
        inpアシスタント.Visible = False
    End Sub

    ''' <summary>
    ''' Enter copies the text to the row label and to ReziKoumoku at the same index.
    ''' </summary>
    Private Sub Inp項目_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles inp項目.KeyPress
        If e.KeyChar = vbCr Then
            inp項目.Visible = False
            項目(IndexNum.Text).Text = inp項目.Text
            ReziKoumoku(IndexNum.Text) = inp項目.Text
        End If
    End Sub
    Private Sub Inp項目_TextChanged(sender As Object, e As EventArgs) Handles inp項目.TextChanged

    End Sub

    ''' <summary>
    ''' The box is normalised through Val and Str; a blank or non-numeric entry becomes "0", which
    ''' loads nothing.
    ''' </summary>
    Private Sub TblNum_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If e.KeyChar = vbCr Then
            TblNum.Text = Trim(Str(Val(TblNum.Text)))
            ' Only 1 to 10 load a past receipt. The table passed is the number typed, so 3 loads
            ' table 3.
            If Val(TblNum.Text) > 0 And Val(TblNum.Text) < 11 Then
                ' The buttons and the box stay disabled while レジ表示 loads, so a second load cannot
                ' start part way through.
                Button1.Enabled = False
                Button2.Enabled = False
                TblNum.Enabled = False

                レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), Val(TblNum.Text))
                Button1.Enabled = True
                Button2.Enabled = True
                TblNum.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Out-of-range values wrap: -1 becomes "10" and 11 becomes "0". Setting Text here raises this
    ''' handler again, and the second pass finds a value in range.
    ''' </summary>
    Private Sub TblNum_TextChanged(sender As Object, e As EventArgs) Handles TblNum.TextChanged
        TblNum.Text = Trim(Str(Val(TblNum.Text)))
        If Val(TblNum.Text) < 0 Then
            TblNum.Text = "10"
        ElseIf Val(TblNum.Text) > 10 Then
            TblNum.Text = "0"
        End If
        SetRezi_Backcolor()
    End Sub
    ''' <summary>
    ''' Table 0 is the receipt being edited: Ivory background, number box and copy tools hidden. Any
    ''' past table uses Snow with them shown.
    ''' </summary>
    Sub SetRezi_Backcolor()
        If Val(TblNum.Text) = 0 Then
            BackColor = Color.Ivory
            TblNum.Visible = False
            回前.Text = "会計編集"
            ToolStripGo_Zero.Visible = False
            ToolStripCopy.Visible = False
        Else
            BackColor = Color.Snow
            TblNum.Visible = True
            回前.Text = "回前"
            ToolStripGo_Zero.Visible = True
            ToolStripCopy.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' The chosen staff name is written to the recorded row and the list closes.
    ''' </summary>
    Private Sub Inp担当者_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Inp担当者.SelectedIndexChanged
        担当者(IndexNum.Text).Text = Inp担当者.SelectedItem
        Inp担当者.Visible = False
    End Sub


    ''' <summary>
    ''' Shifts every stored table up by one, starting from the top, so each one is copied before it
    ''' is overwritten; with ReziTblMax 3 it copies 2 to 3, then 1 to 2, then 0 to 1.
    ''' </summary>
    Private Sub IncレジTbl()

        ' With a single table there is nothing to shift.
        If ReziTblMax = 1 Then Exit Sub

        For i = ReziTblMax - 1 To 0 Step -1
            レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), Trim(Str(i)))
            レジ保存(Trim(Str(i + 1)))

        Next i
        ' Table 0 takes today's date before it is saved and shown again as the current receipt.
        Hiduke.Value = Today
        レジ保存(0)
        レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), 0)
    End Sub
End Class
