Imports System.IO
Imports Carte

Public Class DataTests
    ' ReadStuff (the startup read of the staff names in WebRsvCfg.T_スタッフ) reads the seeded rows,
    ' and against a database without that table it swallows each statement's error and returns
    ' instead of hanging.
    <Fact>
    Public Sub StaffReadAndMissingTable()
        TestData.Use()
        M_設定.Stuff(1) = "x"
        Module1.ReadStuff()
        Assert.Equal(Scalar("WebRsvCfg", "SELECT スタッフ名 FROM T_スタッフ WHERE 番号 = 1"), M_設定.Stuff(1))

        Dim empty As String = Path.Combine(Path.GetTempPath(), "carte-empty-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(empty)
        File.WriteAllBytes(Path.Combine(empty, "WebRsvCfg.mdf"), New Byte() {})
        M_設定.SQL_FN_Dir = "Data Source=" & M_設定.SQLName & ";AttachDbFilename=" & empty & "\"
        M_設定.Stuff(1) = "x"
        Dim reading = Task.Run(Sub() Module1.ReadStuff())
        Assert.True(reading.Wait(20000))
        Assert.Equal("x", M_設定.Stuff(1))
        Directory.Delete(empty, True)
    End Sub
End Class
