Imports Carte

Public Class Module1Tests
    ' LoginForm and ChgPassword keep the settings password as EncryptString(text, pswd1).
    <Fact>
    Public Sub PasswordRoundTripAndWrongKey()
        Dim stored As String = Module1.EncryptString("abc123", M_設定.pswd1)
        Assert.NotEqual("abc123", stored)
        Assert.Equal("abc123", Module1.DecryptString(stored, M_設定.pswd1))
        Assert.Equal("", Module1.DecryptString(stored, "another key"))
    End Sub
End Class
