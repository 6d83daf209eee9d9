''' <summary>
''' Six text boxes each call クロークデータ保存 whenever their text changes, and the クリア button empties all
''' six after a Yes confirmation.
''' </summary>
Public Class Dataタイマー

    Private Sub START_Click(sender As Object, e As EventArgs) Handles START.Click

    End Sub

    ''' <summary>
    ''' All six TextChanged handlers do the same thing, so each edit in any box calls クロークデータ保存
    ''' once.
    ''' </summary>
    Private Sub 荷物1_TextChanged(sender As Object, e As EventArgs) Handles 荷物1.TextChanged
        クロークデータ保存()
    End Sub

    Private Sub 荷物2_TextChanged(sender As Object, e As EventArgs) Handles 荷物2.TextChanged
        クロークデータ保存()
    End Sub

    Private Sub 服1_TextChanged(sender As Object, e As EventArgs) Handles 服1.TextChanged
        クロークデータ保存()
    End Sub

    Private Sub 服2_TextChanged(sender As Object, e As EventArgs) Handles 服2.TextChanged
        クロークデータ保存()
    End Sub

    Private Sub 小物1_TextChanged(sender As Object, e As EventArgs) Handles 小物1.TextChanged
        クロークデータ保存()
    End Sub

    Private Sub 小物2_TextChanged(sender As Object, e As EventArgs) Handles 小物2.TextChanged
        クロークデータ保存()
    End Sub

    Private Sub クリア_Click(sender As Object, e As EventArgs) Handles クリア.Click
        ' Only a Yes answer clears; No leaves every box as it was.
        Dim ret As MsgBoxResult = MsgBox("番号札をクリアしますか？", MsgBoxStyle.YesNo)
        If ret = MsgBoxResult.Yes Then
            荷物1.Text = ""
            荷物2.Text = ""
            服1.Text = ""
            服2.Text = ""
            小物1.Text = ""
            小物2.Text = ""
        End If
    End Sub


End Class
