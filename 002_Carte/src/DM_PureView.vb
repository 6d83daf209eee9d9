Public Class DM_PureView
    ' DM.メール発信 fills Subject, Body and SendMailAdrs for the customer loaded in Data顧客 and
    ' then calls Show. DM moves Data顧客 back to the customer it started from, so the number is
    ' kept here and SAVE logs the sent DM (SendMAil → IncDM) on that customer.
    Private KokyakuNo As String

    Public Shadows Sub Show()
        KokyakuNo = Data顧客.No.Text
        MyBase.Show()
    End Sub

    Private Sub SAVE_Click(sender As Object, e As EventArgs) Handles SAVE.Click
        Dim saveNO As String = Data顧客.No.Text
        Data顧客.No.Text = KokyakuNo
        カルテ表示(False)
        SendMAil(SendMailAdrs.Text, Subject.Text, Body.Text)
        Data顧客.No.Text = saveNO
        カルテ表示(False)
        Me.Hide()
    End Sub

    Private Sub NoSave_Click(sender As Object, e As EventArgs) Handles NoSave.Click
        Me.Hide()
    End Sub
End Class
