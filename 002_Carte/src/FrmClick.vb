''' <summary>
''' Shows a countdown in LblCount while ClickEnabled stays False; each load or activation restarts
''' Timer1, and after five ticks ClickEnabled becomes True and the timer stops.
''' </summary>
Public Class FrmClick
    'コメントタイム
    Dim TimeCount As Integer = 5

    Private Sub Click_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClickEnabled = False
        Timer1.Enabled = True
        Me.TopMost = True
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles LblCount.Click

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        TimeCount -= 1
        LblCount.Text = Trim(Str(TimeCount))
        If TimeCount = 0 Then
            ' Resetting to 5 before stopping lets the next activation count the full five ticks
            ' again.
            TimeCount = 5
            LblCount.Text = ""
            ClickEnabled = True
            Timer1.Enabled = False
        End If
    End Sub

    Private Sub Click_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' TimeCount is not reset here, so activating the form mid-countdown continues from the
        ' current value.
        ClickEnabled = False
        Timer1.Enabled = True
    End Sub
End Class
