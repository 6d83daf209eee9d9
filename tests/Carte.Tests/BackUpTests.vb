Imports System.IO
Imports System.Diagnostics
Imports System.Text.RegularExpressions

Public Class BackUpTests
    ' BackUp.exe <SQLName> <AppDir> <BackUpDir> <key> (as the backup menu starts it): its form stops the
    ' SQL service, copies AppDir into <BackUpDir>\<short date> and starts the service again. A sleep
    ' stands in for the SQL Server stand-in here (SQLSTANDIN_PID / SQLSTANDIN_CMD), so stop and start
    ' show in its pid file. A copy that fails still starts the service again.
    <Fact>
    Public Sub BackUpCopiesDataFolderBetweenServiceStopAndStart()
        Dim root As String = Path.Combine(Path.GetTempPath(), "backup-" & Guid.NewGuid.ToString("N"))
        Dim app As String = Path.Combine(root, "app"), bak As String = Path.Combine(root, "bak")
        Dim pidFile As String = Path.Combine(root, "sql.pid")
        Directory.CreateDirectory(Path.Combine(app, "org"))
        Directory.CreateDirectory(bak)
        File.WriteAllText(Path.Combine(app, "org", "Jurnal_org.mdf"), "data")
        Dim running As Process = Process.Start("sleep", "60")
        File.WriteAllText(pidFile, running.Id.ToString)

        Dim exe As String = GetType(Global.BackUp.BackUp).Assembly.Location
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ SQLEXPRESS01 " & app & " " & bak & " " & BackUpKey()) With {.UseShellExecute = False}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("SQLSTANDIN_PID") = pidFile
        psi.EnvironmentVariables("SQLSTANDIN_CMD") = "sh -c 'echo $$ > ""$SQLSTANDIN_PID""; exec sleep 60'"
        Assert.True(Process.Start(psi).WaitForExit(60000))

        Assert.True(running.WaitForExit(5000))
        Assert.Equal("data", File.ReadAllText(Path.Combine(bak, Date.Now.ToShortDateString, "org", "Jurnal_org.mdf")))
        Dim restarted As Process = Process.GetProcessById(CInt(File.ReadAllText(pidFile)))
        Assert.False(restarted.HasExited)

        ' A data folder that cannot be copied (here gone) still has the service started again.
        Directory.Delete(app, True)
        Assert.True(Process.Start(psi).WaitForExit(60000))
        Dim again As Process = Process.GetProcessById(CInt(File.ReadAllText(pidFile)))
        Assert.NotEqual(restarted.Id, again.Id)
        Assert.False(again.HasExited)
        again.Kill()
        Directory.Delete(root, True)
    End Sub

    ' The key is the literal BackUp.vb compares its fourth argument with.
    Private Shared Function BackUpKey(<Runtime.CompilerServices.CallerFilePath> Optional here As String = "") As String
        Dim source As String = File.ReadAllText(Path.Combine(Path.GetDirectoryName(here), "..", "..", "001_BackUp", "src", "BackUp.vb"))
        Return Regex.Match(source, "kakunin <> ""([^""]*)""").Groups(1).Value
    End Function
End Class
