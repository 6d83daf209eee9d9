' Shows a start-up window with a drop shadow, an edition letter and the deployed version. A
' BackgroundWorker reports progress values that the UI-thread handler copies into two progress
' bars, and closing the form requests cancellation of that worker. Most of the remaining handlers
' have empty bodies.
Imports System.Deployment.Application
Imports System.ComponentModel
Partial Public Class Start

    ''' <summary>
    ''' Win32 window-class style that asks the system to draw a drop shadow.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' OR-ing keeps the class styles the base form already set.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    Private Sub Label3_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub Start_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' CancelAsync raises InvalidOperationException unless WorkerSupportsCancellation is True.
        BackgroundWorker.CancelAsync()

    End Sub

    Private Sub Start_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing


    End Sub

    Private Sub Start_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' SAB comes from M_設定 and selects which edition letter is shown.
        If SAB Then
            LblType.Text = "B"
        Else
            LblType.Text = "D"
        End If

        ' CurrentDeployment throws when the app is not ClickOnce-deployed, so this check must come
        ' first.
        If ApplicationDeployment.IsNetworkDeployed Then
            Version2.Text = " Ver " & _
            ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString
        Else
            Version2.Text = "Under Development environment"
        End If
    End Sub


    'BackgroundWorkerコンポーネント1の
    'DoWorkイベントハンドラ
    'このイベントハンドラは別のスレッドで実行される
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker.DoWork
        Dim i As Integer
        ' Reports 101 values, 0 through 100, and ReportProgress needs WorkerReportsProgress set to
        ' True.
        For i = 0 To 100
            'ProgressChangedイベントハンドラを呼び出し、
            'イベントハンドラに経過状況を知らせる
            Me.BackgroundWorker.ReportProgress(i)
        Next
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker.ProgressChanged
        'ここは、UIスレッドで実行される
        'コントロールを安全に操作できる
        ProgressBar1.Value = e.ProgressPercentage
        ' Assigning a value outside Minimum..Maximum throws ArgumentOutOfRangeException, so both
        ' bars' ranges must cover 0 to 100.
        ProgressBar2.Value = e.ProgressPercentage
    End Sub


    Private Sub Mess_Click(sender As Object, e As EventArgs) Handles Mess.Click

    End Sub

    Private Sub Mess_TextChanged(sender As Object, e As EventArgs) Handles Mess.TextChanged

    End Sub

    Private Sub SetData_Click(sender As Object, e As EventArgs) Handles setData.Click
    End Sub

    Private Sub StartMess_Click(sender As Object, e As EventArgs) Handles StartMess.Click
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Version2.Click

    End Sub
End Class
