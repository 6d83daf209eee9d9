' Stand-in for SQL Server Express (instance .\SQLEXPRESS01) for this program, Carte.
' It answers the SQL Browser on UDP 127.0.0.1:1434 and speaks TDS on a loopback TCP port,
' handing the SQL to SQLite: each .mdf file named by AttachDbFilename is an SQLite database.
'   SqlServer serve [--port N]            (pid file: $SQLSTANDIN_PID or /tmp/sqlstandin.pid)
'   SqlServer make-data <schemaDir> <targetDir>
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading

Module Program
    Dim signals As PosixSignalRegistration()

    Function Main(args As String()) As Integer
        If args.Length >= 1 AndAlso args(0) = "serve" Then
            Dim port As Integer = 14330
            If args.Length >= 3 AndAlso args(1) = "--port" Then port = CInt(args(2))
            Return Serve(port)
        ElseIf args.Length = 3 AndAlso args(0) = "make-data" Then
            Return MakeData(args(1), args(2))
        End If
        Console.Error.WriteLine("usage: SqlServer serve [--port N] | make-data <schemaDir> <targetDir>")
        Return 2
    End Function

    Function Serve(port As Integer) As Integer
        Dim tcp As New TcpListener(IPAddress.Loopback, port)
        Dim udp As UdpClient
        Try
            tcp.Start()
            udp = New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
        Catch ex As SocketException
            Console.Error.WriteLine("sqlstandin: cannot listen: " & ex.Message)
            Return 1
        End Try
        Dim pidFile As String = If(Environment.GetEnvironmentVariable("SQLSTANDIN_PID"), "/tmp/sqlstandin.pid")
        File.WriteAllText(pidFile, Environment.ProcessId.ToString())
        Dim quit = Sub(c As PosixSignalContext)
                       File.Delete(pidFile)
                       c.Cancel = False
                   End Sub
        signals = {PosixSignalRegistration.Create(PosixSignal.SIGTERM, quit), PosixSignalRegistration.Create(PosixSignal.SIGINT, quit)}
        Console.Error.WriteLine("sqlstandin: TDS on 127.0.0.1:" & port & ", browser on udp 1434, pid " & Environment.ProcessId)
        Dim browser As New Thread(Sub() Browse(udp, port)) With {.IsBackground = True}
        browser.Start()
        Do
            Dim client As TcpClient = tcp.AcceptTcpClient()
            client.NoDelay = True
            Dim t As New Thread(Sub() Call New TdsSession(client).Run()) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ' SQL Browser: 0x04+name (one instance), 0x02/0x03 (all instances). As the real browser, it
    ' answers 0x04 only for its own instance and stays silent for any other name.
    Sub Browse(udp As UdpClient, port As Integer)
        Do
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim req As Byte() = udp.Receive(from)
            If req.Length = 0 Then Continue Do
            Dim name As String = "SQLEXPRESS01"
            If req(0) = 4 AndAlso Not Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0)).Equals(name, StringComparison.OrdinalIgnoreCase) Then Continue Do
            If req(0) <> 2 AndAlso req(0) <> 3 AndAlso req(0) <> 4 Then Continue Do
            Dim text As String = "ServerName;" & Dns.GetHostName() & ";InstanceName;" & name &
                ";IsClustered;No;Version;15.0.2000.5;tcp;" & port & ";;"
            Dim body As Byte() = Encoding.ASCII.GetBytes(text)
            Dim resp(body.Length + 2) As Byte
            resp(0) = 5
            resp(1) = CByte(body.Length And &HFF)
            resp(2) = CByte(body.Length >> 8)
            Array.Copy(body, 0, resp, 3, body.Length)
            udp.Send(resp, resp.Length, from)
        Loop
    End Sub

    ' Makes <targetDir>/<rel>.mdf (an SQLite database) from each <schemaDir>/<rel>.sql, plus the
    ' empty <name>_log.ldf beside each template under org/, the folders the program expects, and a
    ' copy of every other file under <schemaDir> (the init/ files the program reads first).
    Function MakeData(schemaDir As String, targetDir As String) As Integer
        Dim failed As Integer = 0
        For Each sqlFile In Directory.GetFiles(schemaDir, "*.sql", SearchOption.AllDirectories)
            Dim rel As String = Path.GetRelativePath(schemaDir, sqlFile)
            Dim mdf As String = Path.Combine(targetDir, Path.ChangeExtension(rel, ".mdf"))
            Directory.CreateDirectory(Path.GetDirectoryName(mdf))
            If File.Exists(mdf) Then File.Delete(mdf)
            Using db = TSql.Open(mdf, True)
                For Each batch In Text.RegularExpressions.Regex.Split(File.ReadAllText(sqlFile), "^\s*GO\s*$",
                        Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
                    For Each stmt In TSql.Rewrite(batch, Nothing)
                        Try
                            Using cmd = db.CreateCommand()
                                cmd.CommandText = stmt
                                cmd.ExecuteNonQuery()
                            End Using
                        Catch ex As Exception
                            Console.Error.WriteLine(rel & ": " & ex.Message & vbLf & "  in: " & stmt)
                            failed += 1
                        End Try
                    Next
                Next
            End Using
            If rel.Replace("\", "/").StartsWith("org/", StringComparison.OrdinalIgnoreCase) Then
                File.WriteAllBytes(Path.ChangeExtension(mdf, Nothing) & "_log.ldf", Array.Empty(Of Byte)())
            End If
            Console.Error.WriteLine("made " & mdf)
        Next
        For Each d In {"init", "init/mail", "Jurnal", "Payment", "Denomi", "Reserv", "Pic"}
            Directory.CreateDirectory(Path.Combine(targetDir, d))
        Next
        For Each f In Directory.GetFiles(schemaDir, "*", SearchOption.AllDirectories)
            If Path.GetExtension(f).Equals(".sql", StringComparison.OrdinalIgnoreCase) Then Continue For
            Dim dest = Path.Combine(targetDir, Path.GetRelativePath(schemaDir, f))
            Directory.CreateDirectory(Path.GetDirectoryName(dest))
            File.Copy(f, dest, True)
        Next
        Return If(failed = 0, 0, 1)
    End Function

End Module
