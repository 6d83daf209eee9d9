''' <summary>
''' Family pane: the customers whose 電話1 holds the current customer's first phone number
''' (家族データ表示). Column 0 is 番号.
''' </summary>
Public Class Data家族

    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Data顧客.No.Text = CStr(DGV(0, e.RowIndex).Value)
        カルテ表示(False)
    End Sub
End Class
