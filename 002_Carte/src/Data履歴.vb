''' <summary>
''' Builds twenty rows of clickable controls when the form loads and lets the user pick one to load
''' into the Data顧客 form. There are three parallel arrays, all indexed 1 to 20. A click on a name
''' label puts its numeric text into Data顧客.No and calls カルテ表示. A click on a phone box or its
''' companion label copies the phone number into Data顧客.電話番号 and passes it to 電話番号keypress. 表示項目
''' switches between the name labels and the phone pairs, which share the same rows.
''' </summary>
Public Class Data履歴
    Public Namae() As Label
    Public Tel() As TextBox
    Public Tel_Namae() As Label
    Private Sub Data履歴_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ReDim(20) gives 21 slots, but slot 0 stays Nothing because every loop starts at 1, so
        ' the rows are 1 to 20.
        ReDim Namae(20)
        ReDim Tel(20)
        ReDim Tel_Namae(20)
        Me.SuspendLayout()
        For No As Integer = 1 To Namae.Length - 1
            ' Row y is No*19+12, so row 1 sits at 31 and row 20 at 392. Name labels and phone
            ' boxes share these rows at x=7.
            Namae(No) = New Label With {.Name = "Namae" & No.ToString, .Size = New System.Drawing.Size(180, 19), .Location = New System.Drawing.Point(7, No * 19 + 12), .BorderStyle = BorderStyle.Fixed3D}

            AddHandler Namae(No).Click, AddressOf Namae_Click
        Next

        Me.Controls.AddRange(Namae)

        For No As Integer = 1 To Tel.Length - 1
            ' Phone boxes start hidden so the name view is shown first.
            Tel(No) = New TextBox With {.Name = "Tel" & No.ToString, .Size = New System.Drawing.Size(80, 19), .Location = New System.Drawing.Point(7, No * 19 + 12), .BorderStyle = BorderStyle.Fixed3D, .BackColor = Me.BackColor, .ReadOnly = True, .Visible = False}

            AddHandler Tel(No).Click, AddressOf Tel_Click
        Next

        Me.Controls.AddRange(Tel)

        For No As Integer = 1 To Tel.Length - 1
            Dim L As New Label
            Tel_Namae(No) = L
            Tel_Namae(No).Name = "Tel_Namae" & No.ToString
            Tel_Namae(No).Size = New System.Drawing.Size(100, 19)
            ' The companion label sits at x=87, just right of the 80-wide phone box in the same
            ' row.
            Tel_Namae(No).Location = New System.Drawing.Point(87, No * 19 + 12)
            Tel_Namae(No).BorderStyle = BorderStyle.Fixed3D
            Tel_Namae(No).Visible = False

            AddHandler Tel_Namae(No).Click, AddressOf Tel_Namae_Click
        Next

        Me.Controls.AddRange(Tel_Namae)

        Me.ResumeLayout(False)

        ' Lets pending window messages, such as painting, run before loading finishes.
        My.Application.DoEvents()

    End Sub

    Private Sub Namae_Click(sender As Object, e As EventArgs)
        ' Compares numeric values, so leading spaces don't matter. Text that isn't a number counts
        ' as 0.
        If Val(Data顧客.No.Text) = Val(CType(sender, Label).Text) Then
            SendMEssageToAttention(vbCrLf & "　すでに表示されています　" & vbCrLf & vbCrLf)
            Exit Sub
        End If

        ' The Val result is written back as text, so a label reading "0012" sets "12".
        Data顧客.No.Text = Val(CType(sender, Label).Text)
        カルテ表示(False)
    End Sub
    Private Sub Tel_Click(sender As Object, e As EventArgs)
        Data顧客.電話番号.Text = CType(sender, TextBox).Text
        電話番号keypress(Data顧客.電話番号.Text)
    End Sub

    Private Sub Tel_Namae_Click(sender As Object, e As EventArgs)
        ' Finds the clicked label's row by reference. Index 0 means no match, since slot 0 is
        ' never filled.
        Dim index = 0
        For no = 1 To Tel_Namae.Length - 1
            If Tel_Namae(no).Equals(sender) Then
                index = no
                Exit For
            End If
        Next

        If index > 0 Then
            Data顧客.電話番号.Text = Tel(index).Text
            電話番号keypress(Data顧客.電話番号.Text)
        End If
    End Sub
    Private Sub 番号1_Click(sender As Object, e As EventArgs) Handles 番号1.Click

    End Sub

    Private Sub 名前1_Click(sender As Object, e As EventArgs) Handles 名前1.Click

    End Sub

    Private Sub 名前15_Click(sender As Object, e As EventArgs) Handles 名前15.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub カットToolStripMenuItem1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub 表示項目_Click(sender As Object, e As EventArgs) Handles 表示項目.Click
        ' The caption names the view the next click will switch to.
        If 表示項目.Text = "顧客名表示" Then
            表示項目.Text = "電話履歴表示"
            MoveTelToNamae()
        Else
            表示項目.Text = "顧客名表示"
            MoveNamaeToTel()
        End If

    End Sub
    Private Sub MoveNamaeToTel()

        ' The fixed bound 20 must match the ReDim size in the load handler.
        For No As Integer = 1 To 20
            Tel(No).Visible = True
            Tel_Namae(No).Visible = True
            Namae(No).Visible = False
        Next


    End Sub
    Private Sub MoveTelToNamae()

        For No As Integer = 1 To 20
            Tel(No).Visible = False
            Tel_Namae(No).Visible = False
            Namae(No).Visible = True

        Next

    End Sub

End Class
