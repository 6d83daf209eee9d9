Public Class Set口座
    ' Account names 1 to 10, read and written by 口座呼出 / 口座保存 (init\kouza.dat, which exists
    ' only after the first 保存).
    Public kouza() As TextBox

    Private Sub Set口座_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReDim kouza(10)
        For n As Integer = 1 To 10
            kouza(n) = New System.Windows.Forms.TextBox With
            {
              .Name = "kouza" + n.ToString,
              .Size = New System.Drawing.Size(276, 19),
              .Location = New System.Drawing.Point(12, 10 + 25 * n)
            }
        Next
        Me.Controls.AddRange(kouza)
        If System.IO.File.Exists(SetteiDir & "kouza.dat") Then 口座呼出()
    End Sub

    Private Sub 保存_Click(sender As Object, e As EventArgs) Handles 保存.Click
        口座保存()
        Me.Hide()
    End Sub

    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        Me.Hide()
    End Sub
End Class
