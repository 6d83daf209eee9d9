''' <summary>
''' Lets the user choose a SQL Server instance: loading shows a wait message and fills the grid with
''' servers found on the network. Clicking a row saves that row's third column as the server name
''' and, if confirmed, builds the connection prefix from it and カルテ's data folder. Pressing Enter in
''' the text box saves the typed name and restarts the application.
''' </summary>
Public Class setSQL
    Private Sub SetSQL_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Module1.SendMEssageToAttention("少々お待ちください。")
        ' Lets the wait message paint before the slow, blocking enumeration.
        My.Application.DoEvents()

        SrchSQLSvrs()
    End Sub
    '-------------------------------------
    Sub SrchSQLSvrs()

        DGV.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        'テーブルデータ作成
        Dim table As New DataTable

        ' False searches the network, not only this machine.
        table = Microsoft.SqlServer.Management.Smo.SmoApplication.EnumAvailableSqlServers(False)
        DGV.DataSource = table


    End Sub
    '-----------------------------------------
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        ' Clicks on the header row give RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub

        DGV.Enabled = False

        SQLServerName.Text = DGV.Item(2, e.RowIndex).Value.ToString
        ' Saved before the confirmation, so answering No still keeps the new name.
        My.Settings.SQLName = DGV.Item(2, e.RowIndex).Value.ToString
        My.Settings.Save()

        Dim v As Integer = MsgBox("サーバーを " + SQLServerName.Text + " に、指定します。", MsgBoxStyle.YesNo)
        ' 7 is the No result.
        If v = 7 Then
            DGV.Enabled = True
            Exit Sub
        End If

        ' The connection string treats the name as a local instance and ends with a backslash,
        ' ready for a database file name.
        SQL_FN_Dir = "Data Source=.\" + SQLServerName.Text + ";AttachDbFilename=" + カルテ.DataDir.Text + "\"

        Me.Hide()
        予約表.Hide()
        予約表.Dispose()
        RetryCount = 0
        NoSQLServer = False
        My.Application.DoEvents()
        DGV.Enabled = True

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim ret As Integer
        ret = MsgBox("終了しますか？", MsgBoxStyle.OkCancel, CancelButton)
        If ret = vbCancel Then
            Exit Sub
        End If

        End

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        カルテ.店舗フォルダの選択_Click(Nothing, Nothing)

    End Sub

    Private Sub SQLServerName_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub SQLServerName_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub SQLServerName_TextChanged_1(sender As Object, e As EventArgs) Handles SQLServerName.TextChanged

    End Sub

    Private Sub SQLServerName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles SQLServerName.KeyPress


        If e.KeyChar = vbCr Then

            My.Settings.SQLName = SQLServerName.Text
            My.Settings.Save()
            Application.Restart()
        End If
    End Sub
End Class
