Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Carte

Public Class SettingsTests
    ' Staff number 30 and customer 8871 belong to these tests.

    Private Shared ReadOnly Property Settings As Global.Carte.My.MySettings
        Get
            Return Global.Carte.My.MySettings.Default
        End Get
    End Property

    ' Answers each message box that comes up with OK / はい, as a user who goes ahead, and each
    ' folder dialog with the next of folders, or Cancel once they are used up; Tag counts the
    ' message boxes. Dispose to stop.
    Private Shared Function Answer(ParamArray folders() As String) As Timer
        Dim i As Integer = 0
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                   Dim buttons = f.Controls.OfType(Of Button)().ToList()
                                   Dim tree = f.Controls.OfType(Of TreeView)().FirstOrDefault()
                                   If tree Is Nothing Then
                                       t.Tag = If(t.Tag, 0) + 1
                                       buttons.First(Function(b) {"OK", "はい", "Yes"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                                   ElseIf i < folders.Length Then
                                       Pick(tree, folders(i))
                                       i += 1
                                       buttons.First(Function(b) b.Text = "OK").PerformClick()
                                   Else
                                       buttons.First(Function(b) b.Text = "Cancel").PerformClick()
                                   End If
                                   Exit Sub
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ' Opens the folder dialog's tree down to target and selects it, as a user clicks through it.
    Private Shared Sub Pick(tree As TreeView, target As String)
        Dim nodes As TreeNodeCollection = tree.Nodes
        Do
            Dim hit = nodes.Cast(Of TreeNode)().Select(Function(n) New With {.n = n, .p = If(CStr(n.GetType().GetProperty("RealPath").GetValue(n)), vbNullChar).TrimEnd("/"c)}).
                Where(Function(x) target = x.p OrElse target.StartsWith(x.p & "/")).OrderByDescending(Function(x) x.p.Length).First()
            tree.SelectedNode = hit.n
            If hit.p = target Then Exit Sub
            hit.n.Expand()
            nodes = hit.n.Nodes
        Loop
    End Sub

    Private Shared Function NewFolder() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "settings-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ' 設定 › スタッフ: a name typed in set担当者 and kept with 閉じる › はい is written to WebRsvCfg
    ' T_スタッフ, and the register lists it in its staff boxes when it opens.
    <Fact>
    Public Sub StaffNameIsSavedAndListedByRegister()
        TestData.Use()
        Forms.set担当者.Show()
        Forms.set担当者.tantou(30).Text = "設定 三十"
        Using Answer()
            Forms.set担当者.閉じる.PerformClick()
        End Using
        Assert.Equal("設定 三十", Scalar("WebRsvCfg", "SELECT スタッフ名 FROM T_スタッフ WHERE 番号 = @p0", 30))
        Forms.inpレジ.Dispose()
        Forms.inpレジ.Show()
        Assert.Contains("設定 三十", Forms.inpレジ.inp主担当者.Items.Cast(Of Object).Select(Function(o) CStr(o)))
    End Sub

    ' 設定 › シリアルポート: Set通信設定 lists the serial devices present (the two ends of a socat
    ' pseudo-terminal here, named by SERIALSTANDIN_PORTS), keeps the saved port when it is listed,
    ' not the first one, and sets Data顧客.SP1 to it with the saved speed. (Mono's SerialPort cannot
    ' open a pseudo-terminal, so SP1 stays closed.)
    <Fact>
    Public Sub SerialPortIsChosenFromDevicesAndSetOnCallerIdPort()
        TestData.Use()
        Dim dir As String = NewFolder()
        Dim link As String = Path.Combine(dir, "ttyV0")
        Dim socat As Process = Process.Start("socat", "pty,raw,echo=0,link=" & link & " pty,raw,echo=0,link=" & link & "b")
        For n = 1 To 50
            If File.Exists(link) AndAlso File.Exists(link & "b") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Environment.SetEnvironmentVariable("SERIALSTANDIN_PORTS", link & ":" & link & "b")
        Settings.ComPortName = link & "b"
        Settings.ComBoudRate = "4800"
        Forms.Set通信設定.Show()
        Assert.Equal(link & "b", Settings.ComPortName)
        Assert.Equal(link & "b", Forms.Data顧客.SP1.PortName)
        Assert.Equal(4800, Forms.Data顧客.SP1.BaudRate)
        Forms.Set通信設定.Close()
        socat.Kill()
        Directory.Delete(dir, True)
    End Sub

    <DllImport("libc", SetLastError:=True)>
    Private Shared Function open(path As String, flags As Integer) As Integer
    End Function
    <DllImport("libc", SetLastError:=True)>
    Private Shared Function ioctl(fd As Integer, request As UInteger, ByRef c As Byte) As Integer
    End Function
    <DllImport("libc")>
    Private Shared Function close(fd As Integer) As Integer
    End Function

    ' Caller ID: with the machine's serial port (/dev/ttyS0) chosen in 設定 › シリアルポート, a line
    ' "NMBR = <number>" coming in on it (put into its input with TIOCSTI, as the modem would send
    ' it) finds and shows the caller's chart. Machines without that port, or without TIOCSTI, skip.
    <Fact>
    Public Sub CallerNumberShowsCallersChart()
        TestData.Use()
        Dim fd = open("/dev/ttyS0", &H102)      ' O_RDWR | O_NOCTTY
        If fd < 0 Then Return
        Scalar("顧客データ", "DELETE FROM T_顧客情報 WHERE 番号 = 8871")
        Scalar("顧客データ", "INSERT INTO T_顧客情報 (番号, 名前, 電話1) VALUES (8871, @p0, '0398710871')", "着信 一郎")
        Environment.SetEnvironmentVariable("SERIALSTANDIN_PORTS", "/dev/ttyS0")
        Forms.Set通信設定.Show()
        Assert.True(Forms.Data顧客.SP1.IsOpen)
        Dim injected = True
        For Each b In Text.Encoding.ASCII.GetBytes("NMBR = 0398710871" & vbCrLf)
            injected = injected AndAlso ioctl(fd, &H5412UI, b) = 0     ' TIOCSTI
        Next
        close(fd)
        Dim t = Stopwatch.StartNew()
        While injected AndAlso Forms.Data顧客.No.Text <> "8871" AndAlso t.ElapsedMilliseconds < 5000
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Forms.Data顧客.SP1.Close()
        Forms.Set通信設定.Close()
        Environment.SetEnvironmentVariable("SERIALSTANDIN_PORTS", Nothing)
        If injected Then Assert.Equal("8871", Forms.Data顧客.No.Text)
    End Sub

    ' 設定 › SQLサーバ: setSQL lists the running instance; clicking it and answering はい keeps its
    ' name in the settings (read by M_設定.SQLName at the next start) and connects to it now. With
    ' no instance answering (the stand-in paused), ConnectTestSQL's list is empty: it tries nothing
    ' and keeps that name.
    <Fact>
    Public Sub SqlInstanceIsListedChosenAndKept()
        TestData.Use()
        Settings.SQLName = "OTHER"
        Forms.setSQL.Show()
        Dim dgv As DataGridView = Forms.setSQL.DGV
        Dim row As Integer = Enumerable.Range(0, dgv.RowCount).First(Function(r) CStr(dgv(2, r).Value) = "SQLEXPRESS01")
        ' A click on the cell's text raises both CellClick and CellContentClick: one question only.
        Using asked = Answer()
            For Each raise In {"OnCellClick", "OnCellContentClick"}
                GetType(DataGridView).GetMethod(raise, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(2, row)})
            Next
            Assert.Equal(1, asked.Tag)
        End Using
        Assert.StartsWith("Data Source=.\SQLEXPRESS01;", M_設定.SQL_FN_Dir)
        Settings.Reload()
        Assert.Equal("SQLEXPRESS01", Settings.SQLName)

        Dim pid = File.ReadAllText(Environment.GetEnvironmentVariable("SQLSTANDIN_PID")).Trim()
        Process.Start("kill", "-STOP " & pid).WaitForExit()
        Try
            Forms.カルテ.ConnectTestSQL()
        Finally
            Process.Start("kill", "-CONT " & pid).WaitForExit()
        End Try
        Settings.Reload()
        Assert.Equal("SQLEXPRESS01", Settings.SQLName)
        TestData.Use()
    End Sub

    ' StartSQL gives up on a service that stops again at once (here its start command exits):
    ' False after its wait, not a wait without end.
    <Fact>
    Public Sub ServiceThatStopsAtOnceEndsTheStartWait()
        TestData.Use()
        Dim pid = Environment.GetEnvironmentVariable("SQLSTANDIN_PID"), cmd = Environment.GetEnvironmentVariable("SQLSTANDIN_CMD")
        Environment.SetEnvironmentVariable("SQLSTANDIN_PID", IO.Path.GetTempFileName())
        Environment.SetEnvironmentVariable("SQLSTANDIN_CMD", "true")
        Try
            Dim started = Task.Run(Function() StartSQL("MSSQL$SQLEXPRESS01"))
            Assert.True(started.Wait(60000))
            Assert.False(CBool(started.Result))
        Finally
            Environment.SetEnvironmentVariable("SQLSTANDIN_PID", pid)
            Environment.SetEnvironmentVariable("SQLSTANDIN_CMD", cmd)
        End Try
    End Sub

    ' データ操作 › バックアップフォルダの設定: the folder picked is kept as BackUpDir.
    <Fact>
    Public Sub BackUpFolderIsKept()
        TestData.Use()
        Dim bak As String = NewFolder()
        Using Answer(bak)
            Module1.SetBackUpDir()
        End Using
        Settings.Reload()
        Assert.Equal(bak, Settings.BackUpDir)
        TestData.Use()
        Directory.Delete(bak, True)
    End Sub

    ' データ操作 › リストア: after the confirmations, the backup folder picked is copied back into the
    ' data folder. Its last step asks for the data folder and ends the program to start it again
    ' (README); the test picks a folder without data there, which is refused, so its host goes on.
    <Fact>
    Public Sub RestoreCopiesBackUpIntoDataFolder()
        Dim root As String = NewFolder()
        Dim app As String = Path.Combine(root, "app"), bak As String = Path.Combine(root, "bak", "2026", "12", "15")
        For Each d In {app, bak}
            Directory.CreateDirectory(Path.Combine(d, "init"))
            File.WriteAllText(Path.Combine(d, "Candidates.mdf"), "")
        Next
        File.WriteAllText(Path.Combine(app, "init", "now.txt"), "now")
        File.WriteAllText(Path.Combine(bak, "init", "then.txt"), "then")
        Settings.AppDir = app
        Settings.BackUpDir = Path.Combine(root, "bak")
        Dim restore = GetType(カルテ).GetMethod("リストアToolStripMenuItem_Click", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using Answer(bak, root)
            restore.Invoke(Forms.カルテ, {Nothing, EventArgs.Empty})
        End Using
        Assert.Equal("then", File.ReadAllText(Path.Combine(app, "init", "then.txt")))
        Assert.False(File.Exists(Path.Combine(app, "init", "now.txt")))
        TestData.Use()
        Directory.Delete(root, True)
    End Sub

    ' リストア cancelled at the backup folder leaves the data folder as it was.
    <Fact>
    Public Sub RestoreCancelledAtBackUpFolderKeepsDataFolder()
        Dim app As String = NewFolder()
        File.WriteAllText(Path.Combine(app, "Candidates.mdf"), "now")
        Settings.AppDir = app
        Settings.BackUpDir = NewFolder()
        Dim restore = GetType(カルテ).GetMethod("リストアToolStripMenuItem_Click", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using Answer()
            restore.Invoke(Forms.カルテ, {Nothing, EventArgs.Empty})
        End Using
        Assert.Equal("now", File.ReadAllText(Path.Combine(app, "Candidates.mdf")))
        TestData.Use()
        Directory.Delete(app, True)
        Directory.Delete(Settings.BackUpDir, True)
    End Sub

End Class
