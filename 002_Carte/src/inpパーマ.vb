' A form that, when loaded, fixes the grid's row height, lets six picture boxes accept drops,
' stops the grid from being resized or sorted, and then fills the 項目 list from a Shift-JIS
' settings file. Each time it is shown, it puts itself back in front.
Partial Public Class inpパーマ
    Inherits System.Windows.Forms.Form

    Public WithEvents obj As System.Windows.Forms.Label
    Public WithEvents TxtBox As System.Windows.Forms.Label
    Public WithEvents LB11 As System.Windows.Forms.Label
    Public WithEvents DGV As System.Windows.Forms.DataGridView

    Private Sub Inpパーマ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DGV行高(DGV)


        '2020/10/06
        PB11.[AllowDrop] = True
        PB12.[AllowDrop] = True
        PB13.[AllowDrop] = True
        PB14.[AllowDrop] = True
        PB15.[AllowDrop] = True
        PB16.[AllowDrop] = True


        'DGVの行ヘッダー、列幅の調節が可能かどうか。DataGridViewとListViewの場合
        DGV.AllowUserToResizeColumns = False
        DGV.AllowUserToResizeRows = False

        'DGV1がユーザーでのソート、プログラムでのソートが可能かどうかを返す
        For Each c As DataGridViewColumn In DGV.Columns
            ' Only the columns that exist when Load runs are changed.
            c.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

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

        Dim myPath As String = SetteiDir & "Koumoku.dat"

        'ファイルの存在する場所のパスを取得
        '必要ならばディレクトリを作成する
        Dim dt As System.IO.DirectoryInfo = Nothing
        Try
            ' If the directory already exists, CreateDirectory changes nothing. A failure here is
            ' ignored, and the read below then reports the error.
            dt = System.IO.Directory.CreateDirectory(SetteiDir)
        Catch exa As Exception
        End Try

        Try
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")

            Dim lData() As String = System.IO.File.ReadAllLines(myPath, enc)

            項目.Items.Clear()

            ' The file needs at least KaikeiKoumokuMax lines, or lData(i - 1) throws. Trim removes
            ' the space Str puts before a positive number, so Str(1) " 1" with line "A" gives
            ' "1:A".
            For i As Integer = 1 To KaikeiKoumokuMax
                項目.Items.Add(Trim(Str(i)) & ":" & lData(i - 1))
            Next
        Catch ex As Exception

            ' A missing or short file leaves the list cleared or only partly filled.
            Message_Show("inpパーマ会計項目呼出 ■　" & ex.Message)

        End Try

    End Sub

End Class
