' Stand-in for the SMTP server that Carte's DM mail is sent to (Module1.SendMAil, with the host, port,
' user and password from Setメール). It listens on 127.0.0.1 only, accepts any AUTH LOGIN or AUTH PLAIN
' login, and stores each message it receives as one .eml file: the envelope as X-Envelope-From and
' X-Envelope-To lines, then the DATA exactly as sent (dot-unstuffed).
' Usage: SmtpServer [port (default 2525)] [folder (default $SMTPSTANDIN_DIR, else /tmp/smtp-standin/)]
' If SMTPSTANDIN_PID is set, the process id is written to that file.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    Private Folder As String
    Private Count As Integer

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 2525)
        Folder = If(args.Length > 1, args(1), Environment.GetEnvironmentVariable("SMTPSTANDIN_DIR"))
        If String.IsNullOrEmpty(Folder) Then Folder = "/tmp/smtp-standin/"
        Directory.CreateDirectory(Folder)
        Dim pidFile = Environment.GetEnvironmentVariable("SMTPSTANDIN_PID")
        If Not String.IsNullOrEmpty(pidFile) Then File.WriteAllText(pidFile, Environment.ProcessId.ToString())

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SMTP stand-in on 127.0.0.1:" & port & ", messages in " & Folder)
        Do
            Dim client = listener.AcceptTcpClient()
            Task.Run(Sub() Serve(client))
        Loop
    End Sub

    ' One SMTP session.
    Private Sub Serve(client As TcpClient)
        Using client
            Dim net = client.GetStream()
            Dim input As New BufferedStream(net)
            Dim reply = Sub(text As String)
                            Dim b = Encoding.ASCII.GetBytes(text & vbCrLf)
                            net.Write(b, 0, b.Length)
                        End Sub
            Dim mailFrom As String = Nothing
            Dim rcpts As New List(Of String)
            reply("220 localhost SMTP stand-in ready")
            Try
                Do
                    Dim raw = ReadLine(input)
                    If raw Is Nothing Then Exit Do
                    Dim line = Encoding.UTF8.GetString(raw)
                    Dim parts = line.Split(" "c)
                    Select Case parts(0).ToUpperInvariant()
                        ' EHLO here keeps mailFrom and rcpts as they were, whereas an RFC 5321
                        ' server resets the mail transaction on EHLO as it does on RSET.
                        Case "EHLO"
                            reply("250-localhost")
                            reply("250-AUTH LOGIN PLAIN")
                            reply("250-8BITMIME")
                            reply("250 SMTPUTF8")
                        Case "HELO"
                            reply("250 localhost")
                        Case "AUTH"
                            Dim mech = If(parts.Length > 1, parts(1).ToUpperInvariant(), "")
                            If mech = "LOGIN" Then
                                If parts.Length < 3 Then
                                    reply("334 VXNlcm5hbWU6")   ' "Username:"
                                    ReadLine(input)
                                End If
                                reply("334 UGFzc3dvcmQ6")       ' "Password:"
                                ReadLine(input)
                                reply("235 2.7.0 Authentication successful")
                            ElseIf mech = "PLAIN" Then
                                If parts.Length < 3 Then
                                    reply("334 ")
                                    ReadLine(input)
                                End If
                                reply("235 2.7.0 Authentication successful")
                            Else
                                reply("504 5.5.4 Unrecognized authentication type")
                            End If
                        Case "MAIL"
                            mailFrom = Address(line)
                            rcpts.Clear()
                            reply("250 2.1.0 OK")
                        Case "RCPT"
                            ' RCPT is accepted here even before any MAIL, while an RFC 5321 server
                            ' answers 503 to that order; every address is taken and none is
                            ' rejected.
                            rcpts.Add(Address(line))
                            reply("250 2.1.5 OK")
                        Case "DATA"
                            If mailFrom Is Nothing OrElse rcpts.Count = 0 Then
                                reply("503 5.5.1 Need MAIL and RCPT first")
                                Continue Do
                            End If
                            reply("354 End data with <CR><LF>.<CR><LF>")
                            Dim body As New MemoryStream()
                            Do
                                Dim d = ReadLine(input)
                                If d Is Nothing Then Exit Sub
                                If d.Length = 1 AndAlso d(0) = AscW("."c) Then Exit Do
                                Dim start = If(d.Length > 0 AndAlso d(0) = AscW("."c), 1, 0)
                                body.Write(d, start, d.Length - start)
                                body.Write({13, 10}, 0, 2)
                            Loop
                            Dim name = Path.Combine(Folder, Date.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" &
                                                    Interlocked.Increment(Count) & ".eml")
                            Using f = File.Create(name)
                                Dim env = Encoding.UTF8.GetBytes("X-Envelope-From: <" & mailFrom & ">" & vbCrLf &
                                                                 "X-Envelope-To: " & String.Join(", ", rcpts.Select(Function(r) "<" & r & ">")) & vbCrLf)
                                f.Write(env, 0, env.Length)
                                body.WriteTo(f)
                            End Using
                            Console.WriteLine("stored " & name)
                            mailFrom = Nothing
                            rcpts.Clear()
                            reply("250 2.0.0 OK stored")
                        Case "RSET"
                            mailFrom = Nothing
                            rcpts.Clear()
                            reply("250 2.0.0 OK")
                        Case "NOOP"
                            reply("250 2.0.0 OK")
                        Case "QUIT"
                            reply("221 2.0.0 Bye")
                            Exit Do
                        Case Else
                            reply("502 5.5.2 Command not implemented")
                    End Select
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ' The address between < and > in "MAIL FROM:<a@b> ..." or "RCPT TO:<a@b>".
    Private Function Address(line As String) As String
        Dim a = line.IndexOf("<"c), b = line.IndexOf(">"c)
        If a >= 0 AndAlso b > a Then Return line.Substring(a + 1, b - a - 1)
        Return line.Substring(line.IndexOf(":"c) + 1).Trim()
    End Function

    ' One line without its CR LF, or Nothing when the client has gone.
    Private Function ReadLine(s As Stream) As Byte()
        Dim buf As New List(Of Byte)
        Do
            Dim c = s.ReadByte()
            If c < 0 Then Return If(buf.Count > 0, buf.ToArray(), Nothing)
            If c = 10 Then Exit Do
            buf.Add(CByte(c))
        Loop
        If buf.Count > 0 AndAlso buf(buf.Count - 1) = 13 Then buf.RemoveAt(buf.Count - 1)
        Return buf.ToArray()
    End Function
End Module
