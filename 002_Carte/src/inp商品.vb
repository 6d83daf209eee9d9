Imports System.Data.SqlClient

' 商品管理: goods and stock over STOCK.Goods. The labels for columns Goods does not have
' (首期在庫, 在庫金額, 仕入金額, 販売金額, 適正在庫, 締め日, ディーラー, カテゴリ, 商品検索用) stay hidden.
Public Class inp商品
    ' "新規" (登録) or "修正"; 保存 inserts or updates accordingly.
    Private Mode As String = ""

    ''' <summary>
    ''' Loading the form fills the goods list once; later refreshes come from the buttons that
    ''' change the table.
    ''' </summary>
    Private Sub inp商品_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        商品一覧()
    End Sub

    Private Sub 商品一覧()
        Dim ds As New DataSet
        Try
            ' The adapter opens and closes the connection itself; on any error the message is
            ' shown and the grid keeps what it had.
            Dim daD As New SqlDataAdapter("SELECT 番号,コード,商品名,原価,売価,在庫数,仕入数,販売数,業務使用 FROM Goods ORDER BY 番号", SQL_FN_Dir & "STOCK" & SQL_FN_Ext)
            daD.Fill(ds, "Goods")
            DGV.DataSource = ds.Tables("Goods")
            件数.Text = DGV.Rows.Count.ToString & "件"
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message)
        End Try
    End Sub

    ' Runs sql on STOCK with the fields as parameters and returns the first value.
    Private Function 商品SQL(sql As String) As Object
        Dim c As New SqlConnection(SQL_FN_Dir & "STOCK" & SQL_FN_Ext)
        Dim m As New SqlCommand(sql, c)
        ' Every call binds all six fields, whatever the statement uses; Val turns text like
        ' "12abc" into 12 and non-numeric text into 0.
        m.Parameters.AddWithValue("@no", CInt(Val(番号.Text)))
        m.Parameters.AddWithValue("@code", コード.Text)
        m.Parameters.AddWithValue("@name", 商品名.Text)
        m.Parameters.AddWithValue("@genka", CInt(Val(原価.Text)))
        m.Parameters.AddWithValue("@baika", CInt(Val(売価.Text)))
        m.Parameters.AddWithValue("@zaiko", CInt(Val(在庫数.Text)))
        商品SQL = Nothing
        Try
            c.Open()
            商品SQL = m.ExecuteScalar()
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message)
        End Try
        ' The connection is closed whether or not the statement succeeded.
        c.Close()
        c.Dispose()
    End Function

    ' Shows goods 番号 no from the list in the fields.
    Private Sub 商品表示(no As Integer)
        For Each r As DataGridViewRow In DGV.Rows
            ' Rows are matched on the numeric value of 番号. With no match the fields keep their old
            ' text; with several matches the last one wins.
            If Val(r.Cells("番号").Value.ToString) = no Then
                For Each t As TextBox In {番号, コード, 商品名, 原価, 売価, 在庫数, 仕入数, 販売数, 業務使用}
                    ' Each text box's Name is used as the column name, so the boxes must be named
                    ' after the grid columns.
                    t.Text = r.Cells(t.Name).Value.ToString
                Next
            End If
        Next
    End Sub

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        ' The header row reports index -1.
        If e.RowIndex < 0 Then Exit Sub
        ' Choosing a row drops any pending new or edit mode.
        Mode = ""
        Title.Text = " 商品管理 "
        商品表示(Val(DGV("番号", e.RowIndex).Value.ToString))
    End Sub

    Private Sub 登録_Click(sender As Object, e As EventArgs) Handles 登録.Click
        データクリア_Click(Nothing, Nothing)
        番号.Text = (Val(商品SQL("SELECT MAX(番号) FROM Goods") & "") + 1).ToString
        ' The mode is set after the clear, because clearing resets it.
        Mode = "新規"
        Title.Text = " 商品管理 [新規] "
    End Sub

    Private Sub 修正_Click(sender As Object, e As EventArgs) Handles 修正.Click
        If Len(番号.Text) = 0 Then Exit Sub
        Mode = "修正"
        Title.Text = " 商品管理 [修正] "
    End Sub

    Private Sub 保存_Click(sender As Object, e As EventArgs) Handles 保存.Click
        Select Case Mode
            Case "新規"
                商品SQL("INSERT INTO Goods (番号,コード,商品名,原価,売価,在庫数,販売数,仕入数,業務使用) VALUES (@no,@code,@name,@genka,@baika,@zaiko,0,0,0)")
            Case "修正"
                商品SQL("UPDATE Goods SET コード=@code, 商品名=@name, 原価=@genka, 売価=@baika, 在庫数=@zaiko WHERE 番号=@no")
            Case Else
                MsgBox("新規か修正を選んでください。")
                Exit Sub
        End Select
        Mode = ""
        Title.Text = " 商品管理 "
        商品一覧()
        商品表示(Val(番号.Text))
    End Sub

    Private Sub 削除_Click(sender As Object, e As EventArgs) Handles 削除.Click
        If Len(番号.Text) = 0 Then Exit Sub
        ' No is the default button.
        Dim Answer_Button As DialogResult = MessageBox.Show(商品名.Text & " を削除しますか？", "商品管理", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If Answer_Button = DialogResult.Yes Then
            商品SQL("DELETE FROM Goods WHERE 番号=@no")
            データクリア_Click(Nothing, Nothing)
            商品一覧()
        End If
    End Sub

    Private Sub データクリア_Click(sender As Object, e As EventArgs) Handles データクリア.Click
        For Each t As TextBox In {番号, コード, 商品名, 原価, 売価, 在庫数, 仕入数, 販売数, 業務使用, 仕入個数, 業務個数}
            t.Text = ""
        Next
        Mode = ""
        Title.Text = " 商品管理 "
    End Sub

    Private Sub 中止_Click(sender As Object, e As EventArgs) Handles 中止.Click
        ' The form is hidden, not closed, so its fields and mode remain for the next showing.
        Me.Hide()
    End Sub

    Private Sub 仕入処理_Click(sender As Object, e As EventArgs) Handles 仕入処理.Click
        ' Empty or non-numeric counts read as 0 and do nothing.
        If Len(番号.Text) = 0 Or Val(仕入個数.Text) = 0 Then Exit Sub
        仕入_処理()
        仕入個数.Text = ""
        商品一覧()
        商品表示(Val(番号.Text))
    End Sub

    Private Sub 業務処理_Click(sender As Object, e As EventArgs) Handles 業務処理.Click
        If Len(番号.Text) = 0 Or Val(業務個数.Text) = 0 Then Exit Sub
        業務_処理()
        業務個数.Text = ""
        商品一覧()
        商品表示(Val(番号.Text))
    End Sub
End Class
