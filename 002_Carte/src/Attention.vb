''' <summary>
''' Fades the form out on a timer and sizes it around the Message control when that is clicked.
''' Loading or activating sets the level in OPA to 100 and starts Timer1. Each tick applies that
''' level as opacity, lowers it by 5 and hides the form once it reaches zero.
''' </summary>
Public Class Attention
    Private Sub Attention_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Timer1.Enabled = True
        OPA.Text = 100
    End Sub
    Private Sub Attention_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        OPA.Text = 100
    End Sub

    ''' <summary>
    ''' From 100 the form passes through opacity 1.0, 0.95 and so on down to 0.05, and hides on the
    ''' twentieth tick; if OPA holds no number, Val gives 0 and the first tick hides it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Opacity = Val(OPA.Text) / 100
        OPA.Text = Val(OPA.Text) - 5
        If Val(OPA.Text) <= 0 Then
            Me.Hide()
            Timer1.Enabled = False
            ' Opacity values above 1 count as fully opaque, so the next showing starts visible.
            OPA.Text = 300
            Me.Opacity = 300
        End If
        Application.DoEvents()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Message_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Message.Click
        Me.Show()
        Application.DoEvents()
        ' The border becomes a tool window while the size is set from Message (a 200 by 100
        ' Message gives 230 by 150), and is then removed.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Width = Message.Width + 30
        Me.Height = Message.Height + 50
        Application.DoEvents()
        Me.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Show()
        Application.DoEvents()

    End Sub

    Private Sub Message_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Message.Click
        Me.Show()
        Application.DoEvents()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Width = Message.Width + 30
        Me.Height = Message.Height + 50
        Application.DoEvents()

        Me.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Show()
        Application.DoEvents()

    End Sub

End Class
