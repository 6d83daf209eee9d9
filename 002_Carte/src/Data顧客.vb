''' <summary>
''' Customer pane. Enter in a box runs the matching search in Module1; one hit loads that customer,
''' several show the list (data顧客Max), whose rows load a customer when clicked.
''' </summary>
Public Class Data顧客

    Private Sub Data顧客_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The caller-ID port opens with the pane; a failure is shown in DataName.Mess, whose click
        ' tries again.
        Sirial_on()
    End Sub

#Region "検索"
    Private Sub No_KeyPress(sender As Object, e As KeyPressEventArgs) Handles No.KeyPress
        If e.KeyChar = vbCr Then
            カルテ表示(False)
        End If
    End Sub

    Private Sub 名前_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 名前.KeyPress
        If e.KeyChar = vbCr Then
            名前検索(名前.Text)
        End If
    End Sub

    Private Sub なまえ_KeyPress(sender As Object, e As KeyPressEventArgs) Handles なまえ.KeyPress
        If e.KeyChar = vbCr Then
            なまえ検索(なまえ.Text)
        End If
    End Sub

    Private Sub Zip_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Zip.KeyPress
        If e.KeyChar = vbCr Then
            郵便検索(Zip.Text)
        End If
    End Sub

    Private Sub 市町村_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 市町村.KeyPress
        If e.KeyChar = vbCr Then
            市町村検索(市町村.Text)
        End If
    End Sub

    Private Sub 番地_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 番地.KeyPress
        If e.KeyChar = vbCr Then
            番地検索(番地.Text)
        End If
    End Sub

    Private Sub メール_KeyPress(sender As Object, e As KeyPressEventArgs) Handles メール.KeyPress
        If e.KeyChar = vbCr Then
            メール検索(メール.Text)
        End If
    End Sub

    Private Sub 電話番号_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 電話番号.KeyPress
        If e.KeyChar = vbCr Then
            電話検索(電話番号.Text)
        End If
    End Sub

    ''' <summary>
    ''' Only a number put in by 電話番号keypress (caller ID, history) is searched; typing is not.
    ''' The flag is cleared first, because loading the customer writes 電話番号.Text again.
    ''' </summary>
    Private Sub 電話番号_TextChanged(sender As Object, e As EventArgs) Handles 電話番号.TextChanged
        If TextChangeFlag = True Then
            TextChangeFlag = False
            電話検索(電話番号.Text)
        End If
    End Sub

    ''' <summary>
    ''' Column 0 is the button column, so column 1 holds 番号 as in the search routines.
    ''' </summary>
    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        No.Text = CStr(DGV(1, e.RowIndex).Value)
        data顧客Normal(True)
    End Sub
#End Region

#Region "ボタン"
    Private Sub toSmall_Click(sender As Object, e As EventArgs) Handles toSmall.Click
        data顧客Normal(False)
    End Sub

    Private Sub SizeToNormal_Click(sender As Object, e As EventArgs) Handles SizeToNormal.Click
        data顧客Normal(False)
    End Sub

    Private Sub 地図表示_Click(sender As Object, e As EventArgs) Handles 地図表示.Click
        地図検索(市町村.Text & 番地.Text)
    End Sub

    ''' <summary>
    ''' Prints the customer card with the saved card settings; PureView prints and closes the form.
    ''' </summary>
    Private Sub 印刷_Click(sender As Object, e As EventArgs) Handles 印刷.Click
        My.Forms.setカード印字.Show()
        My.Forms.setカード印字.PureView.PerformClick()
    End Sub

    Private Sub 印刷設定_Click(sender As Object, e As EventArgs) Handles 印刷設定.Click
        My.Forms.setカード印字.Show()
        My.Forms.setカード印字.TopMost = True
    End Sub
#End Region

#Region "かな入力"
    ''' <summary>
    ''' inpかな types into the box named by its Obj label, on the form named by Frm (set by
    ''' InpかなShow from Me.Name).
    ''' </summary>
    Private Sub TextBox_GotFocus(sender As Object, e As EventArgs) Handles No.GotFocus, 名前.GotFocus, なまえ.GotFocus, Zip.GotFocus, 電話番号.GotFocus
        inpかな.Obj.Text = CType(sender, Control).Name
        InpかなShow(Me)
    End Sub
#End Region

#Region "着信"
    ''' <summary>
    ''' Opens SP1 with the Com* settings. On failure the reason goes to DataName.Mess; a click there
    ''' calls this again.
    ''' </summary>
    Public Sub Sirial_on()
        Try
            SP1.Close()
            SP1.PortName = My.Settings.ComPortName
            SP1.BaudRate = CInt(My.Settings.ComBoudRate)
            SP1.DataBits = CInt(My.Settings.ComDatabits)
            SP1.Parity = My.Settings.ComParity
            SP1.StopBits = My.Settings.ComStopBits
            SP1.Handshake = My.Settings.ComHandShake
            SP1.Open()
        Catch ex As Exception
            DataName.Mess.Text = "着信表示 " & My.Settings.ComPortName & " に接続できません（クリックで再接続）: " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Looks at the port twice a second (Mono's SerialPort raises no DataReceived). The caller's
    ''' number comes in a line "NMBR = 0312345678"; its digits go to 電話番号keypress.
    ''' </summary>
    Private Sub 着信_Tick(sender As Object, e As EventArgs) Handles 着信.Tick
        Try
            Do While SP1.IsOpen AndAlso SP1.BytesToRead > 0
                Dim Line As String = SP1.ReadLine()
                If InStr(Line, "NMBR") = 0 Then Continue Do
                Dim TelNum As String = ""
                For Each c As Char In Line.Substring(InStr(Line, "NMBR") + 3)
                    If Char.IsDigit(c) Then TelNum &= c
                Next
                If Len(TelNum) <> 0 Then
                    電話番号keypress(TelNum)
                End If
            Loop
        Catch ex As Exception
            ' A port that fails to read is tried again at the next tick.
        End Try
    End Sub
#End Region

End Class
