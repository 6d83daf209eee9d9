' Colour entry form: on load it fixes the grid layout, lets the picture boxes take drops and fills
' 項目 from a Shift_JIS item file; 同じ posts three register amounts taken from row 1 of Dataカラー, then
' hides the form. カルテ is disabled while each button's work runs.
Partial Public Class inpカラー
    Inherits System.Windows.Forms.Form

    Public WithEvents DGV As DataGridView
    Public WithEvents LB11 As Label

    Private Sub Inpカラー_Load(sender As Object, e As EventArgs) Handles Me.Load
        DGV行高(DGV)
        Me.PB11.AllowDrop = True
        Me.PB12.AllowDrop = True
        Me.PB13.AllowDrop = True
        Me.PB14.AllowDrop = True
        Me.PB15.AllowDrop = True
        Me.PB16.AllowDrop = True
        DGV.AllowUserToResizeColumns = False '列の幅を変えない
        DGV.AllowUserToResizeRows = False '行の高さを変えない
        For Each column As DataGridViewColumn In DGV.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next '並べ替えで表示され位置が変わることを拒否
        項目呼出()
    End Sub
    ' Under Mono an MDI child shown again stays behind the others and BringToFront alone does not
    ' raise it, so the perm and colour panes lay over this form: as in the photo viewer.
    Protected Overrides Sub SetVisibleCore(value As Boolean)
        MyBase.SetVisibleCore(value)
        If value Then
            SendToBack()
            BringToFront()
        End If
    End Sub

    Private Sub 項目呼出()
        Dim KoumokuTxt As String = (M_設定.SetteiDir & "Koumoku.dat")
        Try
            ' Makes sure the settings folder exists; any failure here is ignored, so the read
            ' below reports it instead.
            Dim dirInfo As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(M_設定.SetteiDir)
        Catch ex As Exception
        End Try
        Try
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
            Dim tbl() As String = System.IO.File.ReadAllLines(KoumokuTxt, enc)
            項目.Items.Clear()
            ' The file needs at least KaikeiKoumokuMax lines; a shorter one throws when indexing,
            ' the catch shows the message, and 項目 keeps only the entries added so far.
            For i As Integer = 1 To M_設定.KaikeiKoumokuMax
                項目.Items.Add(Trim(Str(i)) & ":" & tbl(i - 1))
            Next
        Catch ex As Exception
            Message_Show("inpカラー会計項目呼出 ■　" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each of the three postings uses the same date and staff from row 1, paired with the main,
    ''' first and second item codes and their amounts.
    ''' </summary>
    Private Sub 同じ_Click(sender As Object, e As EventArgs) Handles 同じ.Click
        カルテ.Enabled = False
        dataForm_Enabled_False() 'データのマウス入力を制御
        レジ金額登録(CDate(Dataカラー.C日付(1).Text), CInt(Val(Dataカラー.S項目(1).Text)), CInt(Val(Dataカラー.S金額(1).Text)), Dataカラー.C担当1(1).Text)
        レジ金額登録(CDate(Dataカラー.C日付(1).Text), CInt(Val(Dataカラー.G項目1(1).Text)), CInt(Val(Dataカラー.金額1(1).Text)), Dataカラー.C担当1(1).Text)
        レジ金額登録(CDate(Dataカラー.C日付(1).Text), CInt(Val(Dataカラー.G項目2(1).Text)), CInt(Val(Dataカラー.金額2(1).Text)), Dataカラー.C担当1(1).Text)
        レジ表示("Account", Trim(Str(Val(Data顧客.No.Text))), CStr(0))
        IncClrData()
        IncClrPic()
        DelClrPic1()
        Me.Hide()
        inpかな.Hide()
        カルテ.Enabled = True
        dataForm_Enabled_True() 'データのマウス入力を制御
    End Sub
    ''' <summary>
    ''' カルテ is disabled only while ClrDataDel runs.
    ''' </summary>
    Private Sub 削除_Click(sender As Object, e As EventArgs) Handles 削除.Click
        カルテ.Enabled = False
        ClrDataDel()
        カルテ.Enabled = True
    End Sub
End Class
