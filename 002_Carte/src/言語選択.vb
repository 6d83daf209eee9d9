''' <summary>
''' Lets the user pick a language from six labels. On load the labels are gathered into the shared
''' LG array and share one click handler. That handler finds the clicked label and passes its text
''' to SetLanguage, which sends a wait message in that language. It then saves the text in
''' My.Settings.
''' </summary>
Public Class 言語選択
    Public Shared LG() As Label
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ReDim LG(6) makes indices 0 to 6; index 0 stays Nothing, so loops start at 1.
        ReDim LG(6)
        LG(1) = Language1
        LG(2) = Language2
        LG(3) = Language3
        LG(4) = Language4
        LG(5) = Language5
        LG(6) = Language6
        For k As Integer = 1 To 6
            AddHandler LG(k).Click, AddressOf LG_Click
        Next
    End Sub
    Private Sub LG_Click(sender As Object, e As EventArgs)
        Me.Enabled = False
        Dim n As Integer = 0
        Dim i As Integer

        ' LG.Length - 1 is 6, so every label is checked. The sender is matched with Equals, and n
        ' stays 0 when nothing matches.
        For i = 1 To LG.Length - 1
            If LG(i).Equals(sender) Then
                n = i
                Exit For
            End If
        Next

        If n > 0 Then
            ' Text outside the six Select cases sends no message but is still saved below.
            SetLanguage(LG(n).Text)
            My.Settings.Language = LG(n).Text
            My.Settings.Save()
        End If
        Me.Enabled = True
    End Sub

    Public Sub SetLanguage(Lng As String)
        Select Case Lng
            Case "English"
                SendMEssageToAttention("Please wait while I have set the language")
            Case "中国"
                SendMEssageToAttention("而我所设置的语言，请稍候")
            Case "한국어"
                SendMEssageToAttention("내가 언어를 설정하는 동안 기다려주십시오")
            Case "Deutsch"
                SendMEssageToAttention("Bitte warten Sie, während ich die Sprache einzustellen")
            Case "français"
                SendMEssageToAttention("Vous devez définir la langue")
            Case "日本語"
                SendMEssageToAttention("言語を設定しています。しばらくお待ち下さい。")

        End Select
    End Sub

End Class
