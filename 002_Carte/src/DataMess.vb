' A borderless-style message window that draws with a drop shadow, clears its Mess2 label whenever
' it closes or is disposed, and lets the user quit the whole application through the Cancel
' button. Cancel hides Start, builds a confirmation prompt in the language held in
' My.Settings.Language, and ends the program only on Yes.
Imports System.ComponentModel

Public Class DataMess

    Public Pb_Max As Integer = 100
    Public Progress_Count As Integer = 0
    Public Progress() As Button


    Private Const CS_DROPSHADOW As Int32 = &H20000

    ''' <summary>
    ''' The drop-shadow bit is ORed into the class style the base form supplies, so it applies when
    ''' the window handle is created.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property





    ''' <summary>
    ''' Refresh followed by DoEvents repaints the form and processes pending messages at once, so
    ''' its contents show as soon as it is activated.
    ''' </summary>
    Private Sub DataMess_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Refresh()
        My.Application.DoEvents()
    End Sub

    Private Sub ClrProgress()


    End Sub

    Private Sub DataMess_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        ClrProgress()
    End Sub

    Private Sub DataMess_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Mess2.Text = ""
        ClrProgress()
    End Sub


    Private Sub DataMess_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Mess2.Text = ""
    End Sub

    Private Sub DataMess_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Mess2.Text = ""
    End Sub

    Private Sub DataMess_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PB_Click(sender As Object, e As EventArgs) Handles PB.Click

    End Sub

    Private Sub Mess1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Start.Hide()
        Cancel.BackColor = Color.LightSeaGreen
        ' A Language value matching none of these cases leaves Mess with whatever text it already
        ' held.
        Select Case My.Settings.Language
            Case "English"
                Mess = "finished"
            Case "中国"
                Mess = "退出"
            Case "한국어"
                Mess = "종료"
            Case "Deutsch"
                Mess = "Beenden"
            Case "français"
                Mess = "Quitter"
            Case "日本語"
                Mess = "終了します"
        End Select


        ' MsgBox returns 6 when Yes is clicked, and End then stops the whole application
        ' immediately.
        Dim YN As Integer = MsgBox(Mess, MsgBoxStyle.YesNo)

        If YN = 6 Then

            End
        Else
            ' On No, Start stays hidden and the button turns black.
            Cancel.BackColor = Color.Black

        End If
    End Sub

    Private Sub Mess1_Click_1(sender As Object, e As EventArgs) Handles Mess1.Click

    End Sub

    Private Sub PB2_Click(sender As Object, e As EventArgs) Handles PB2.Click

    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork


    End Sub
End Class
