' Stand-in for SQL Server Express for this program: one TDS 7.4 session (PRELOGIN without
' encryption, LOGIN7 with SQL login or SSPI: SPNEGO/NTLM, any login accepted), SQL batches and
' RPC sp_executesql run on the SQLite file named by AttachDbFilename, replies as typed tokens.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports Microsoft.Data.Sqlite

''' <summary>
''' Serves one client connection. Run reads each whole message and hands it to the matching handler.
''' The handler appends reply tokens to the buffer o, and Send then writes that buffer out as
''' packets. Batch and Rpc run on the SQLite connection that Login opens.
''' </summary>
Public Class TdsSession
    ReadOnly client As TcpClient
    ReadOnly net As NetworkStream
    Dim packetSize As Integer = 4096
    Dim db As SqliteConnection
    Dim o As New MemoryStream          ' tokens of the reply being built
    Dim inProc As Boolean
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Sub New(c As TcpClient)
        client = c : net = c.GetStream()
    End Sub

    Sub Run()
        Try
            Do
                Dim type As Byte
                Dim msg = ReadMessage(type)
                If msg Is Nothing Then Exit Do
                Select Case type
                    Case 18 : PreLogin()
                    Case 16 : If Not Login(msg) Then Exit Do
                    Case 1 : Batch(Encoding.Unicode.GetString(msg, SkipHeaders(msg), msg.Length - SkipHeaders(msg)), Nothing)
                    Case 3 : Rpc(msg)
                    Case 6 : Done(&HFD, &H20, 0, 0)          ' attention: acknowledge
                    ' Other message types, such as bulk load or transaction manager requests that
                    ' SQL Server handles, only get error 50000 here.
                    Case Else : Fail(50000, "Request type " & type & " is not supported by the stand-in.")
                End Select
                Send()
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is SocketException
        Catch ex As Exception
            Console.Error.WriteLine("sqlstandin: " & ex.ToString())
        Finally
            db?.Dispose()
            client.Close()
        End Try
    End Sub

    ' ---- packets ----
    Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim k = net.Read(b, got, n - got)
            If k <= 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    Function ReadMessage(ByRef type As Byte) As Byte()
        Dim ms As New MemoryStream
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            type = h(0)
            Dim body = ReadExact(((CInt(h(2)) << 8) Or h(3)) - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Sub Send()
        Dim data = o.ToArray()
        o = New MemoryStream
        Dim pos As Integer = 0, id As Integer = 1
        Do
            Dim n = Math.Min(packetSize - 8, data.Length - pos)
            Dim h As Byte() = {4, CByte(If(pos + n >= data.Length, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 0, CByte(id And &HFF), 0}
            net.Write(h, 0, 8)
            net.Write(data, pos, n)
            pos += n : id += 1
        Loop While pos < data.Length
    End Sub

    ' ---- writing tokens ----
    Sub B(ParamArray x As Byte())
        o.Write(x, 0, x.Length)
    End Sub
    Sub U16(v As Integer)
        B(CByte(v And &HFF), CByte((v >> 8) And &HFF))
    End Sub
    Sub I32(v As Integer)
        B(BitConverter.GetBytes(v))
    End Sub
    Sub I64(v As Long)
        B(BitConverter.GetBytes(v))
    End Sub
    Sub BVarChar(s As String)
        B(CByte(s.Length)) : B(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub UsVarChar(s As String)
        U16(s.Length) : B(Encoding.Unicode.GetBytes(s))
    End Sub
    ' Writes a token whose body is made by fill, behind a 2-byte length.
    Sub Token(tokenType As Byte, fill As Action)
        Dim outer = o
        o = New MemoryStream
        fill()
        Dim body = o.ToArray()
        o = outer
        B(tokenType) : U16(body.Length) : B(body)
    End Sub
    Sub Done(tokenType As Byte, status As Integer, curCmd As Integer, count As Long)
        B(tokenType) : U16(status) : U16(curCmd) : I64(count)
    End Sub
    Sub ErrorToken(number As Integer, cls As Byte, text As String)
        Token(&HAA, Sub()
                        I32(number) : B(1, cls) : UsVarChar(text) : BVarChar("SQLEXPRESS01") : BVarChar("") : I32(1)
                    End Sub)
    End Sub
    Sub Fail(number As Integer, text As String)
        ErrorToken(number, 16, text) : Done(&HFD, 2, 0, 0)
    End Sub

    ' ---- login ----
    Sub PreLogin()
        ' VERSION 15.0.2000, ENCRYPTION = 2 (not supported), INSTOPT, THREADID, MARS off.
        B(0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF)
        B(15, 0, 7, &HD0, 0, 0, 2, 0, 0)
    End Sub

    Shared Function Str(m As Byte(), at As Integer) As String
        Dim off = BitConverter.ToUInt16(m, at), len = BitConverter.ToUInt16(m, at + 2)
        Return Encoding.Unicode.GetString(m, off, len * 2)
    End Function

    Function Login(m As Byte()) As Boolean
        Dim want = BitConverter.ToInt32(m, 8)
        Dim sspiLen As Integer = BitConverter.ToUInt16(m, 80)
        If sspiLen > 0 Then
            Dim sspi = m.Skip(BitConverter.ToUInt16(m, 78)).Take(sspiLen).ToArray()
            B(&HED) : Dim tok = Ntlm.Challenge(sspi) : U16(tok.Length) : B(tok)
            Send()
            Dim type As Byte
            If ReadMessage(type) Is Nothing Then Return False      ' type 17: NTLM AUTHENTICATE, accepted
        End If
        Dim file = Str(m, 82).Replace("\"c, "/"c)
        Dim dbName = If(file <> "", file, Str(m, 68))
        Try
            db = TSql.Open(If(file = "", ":memory:", file), False)
        Catch ex As Exception
            Console.Error.WriteLine("sqlstandin: cannot open " & file & ": " & ex.Message)
            ' As a Japanese SQL Server Express answers, whose wording the program matches.
            ErrorToken(5120, 16, "物理ファイル """ & Str(m, 82) & """ を開けません。オペレーティング システム エラー 2: ""2(指定されたファイルが見つかりません。)""。")
            ErrorToken(15350, 14, "自動命名されたデータベース (ファイル " & Str(m, 82) & ") をアタッチできませんでした。同じ名前のデータベースが存在するか、指定されたファイルを開けないか、UNC 共有に配置されています。")
            Done(&HFD, 2, 0, 0)
            Send()
            Return False
        End Try
        If want >= 512 AndAlso want <= 32767 Then packetSize = want
        Token(&HE3, Sub()
                        B(1) : BVarChar(dbName) : BVarChar("master")
                    End Sub)
        Token(&HE3, Sub()
                        B(7, 5) : B(Collation) : B(0)
                    End Sub)
        Token(&HAD, Sub()
                        ' Always reports TDS 7.4 and version 15.0.2000, whatever the client asked
                        ' for; SQL Server answers with its own version and the TDS version it
                        ' agreed on.
                        B(1, &H74, 0, 0, 4) : BVarChar("Microsoft SQL Server") : B(15, 0, 7, &HD0)
                    End Sub)
        Token(&HE3, Sub()
                        B(4) : BVarChar(packetSize.ToString()) : BVarChar("4096")
                    End Sub)
        Done(&HFD, 0, 0, 0)
        Return True
    End Function

    ' ---- requests ----
    Shared Function SkipHeaders(m As Byte()) As Integer
        Return If(m.Length >= 4, BitConverter.ToInt32(m, 0), 0)
    End Function

    Sub Rpc(m As Byte())
        Dim p = SkipHeaders(m)
        Dim nameLen As Integer = BitConverter.ToUInt16(m, p) : p += 2
        Dim proc As String
        If nameLen = &HFFFF Then
            proc = If(BitConverter.ToUInt16(m, p) = 10, "sp_executesql", "#" & BitConverter.ToUInt16(m, p)) : p += 2
        Else
            proc = Encoding.Unicode.GetString(m, p, nameLen * 2) : p += nameLen * 2
        End If
        p += 2                                               ' option flags
        Dim values As New List(Of Object), names As New List(Of String), strs As New HashSet(Of String)
        While p < m.Length AndAlso m(p) <> &H80 AndAlso m(p) <> &HFF
            Dim nl = m(p)
            Dim name = Encoding.Unicode.GetString(m, p + 1, nl * 2)
            p += 1 + nl * 2 + 1
            Dim isStr As Boolean
            Try
                values.Add(ParamValue.Read(m, p, isStr))
            Catch ex As NotSupportedException
                Fail(50000, ex.Message)
                Return
            End Try
            names.Add(name)
            If isStr Then strs.Add(name)
        End While
        ' Only sp_executesql runs, given either by name or by procedure id 10; SQL Server also
        ' runs other ids such as sp_prepare and sp_execute, and any stored procedure by name.
        If Not proc.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse values.Count = 0 Then
            Fail(2812, "Could not find stored procedure '" & proc & "'.")
            Return
        End If
        Dim prm As New List(Of KeyValuePair(Of String, Object))
        For k = 2 To values.Count - 1
            prm.Add(New KeyValuePair(Of String, Object)(names(k), If(values(k), DBNull.Value)))
        Next
        inProc = True
        Dim ok = Batch(CStr(values(0)), prm, strs)
        inProc = False
        B(&H79) : I32(0)
        Done(&HFE, If(ok, 0, 2), 0, 0)
    End Sub

    Function Batch(sql As String, prm As List(Of KeyValuePair(Of String, Object)), Optional strs As HashSet(Of String) = Nothing) As Boolean
        Dim doneTok As Byte = If(inProc, &HFF, &HFD)
        Try
            For Each stmt In TSql.Rewrite(sql, strs)
                Using cmd = db.CreateCommand()
                    cmd.CommandText = stmt
                    If prm IsNot Nothing Then
                        For Each kv In prm : cmd.Parameters.AddWithValue(kv.Key, kv.Value) : Next
                    End If
                    Using r = cmd.ExecuteReader()
                        If r.FieldCount > 0 Then
                            Dim n = Results.Write(Me, r)
                            Done(doneTok, &H11, &HC1, n)
                        Else
                            Done(doneTok, &H11, &HC5, Math.Max(r.RecordsAffected, 0))
                        End If
                    End Using
                End Using
            Next
        Catch ex As SqliteException
            Dim msg = Text.RegularExpressions.Regex.Replace(ex.Message, "^SQLite Error \d+: '(.*)'\.$", "$1", Text.RegularExpressions.RegexOptions.Singleline)
            ' Only three SQLite messages map to SQL Server error numbers; every other failure
            ' reports 50000, with SQLite's wording rather than SQL Server's.
            ErrorToken(If(msg.Contains("no such table"), 208, If(msg.Contains("no such column"), 207, If(msg.Contains("syntax error"), 102, 50000))), 16, msg)
            Done(doneTok, 2, 0, 0)
            If Not inProc Then Done(&HFD, 2, 0, 0)
            Return False
        Catch ex As Exception
            ErrorToken(50000, 16, ex.Message)
            Done(doneTok, 2, 0, 0)
            If Not inProc Then Done(&HFD, 2, 0, 0)
            Return False
        End Try
        If Not inProc Then Done(&HFD, 0, 0, 0)
        Return True
    End Function

    ' Lets Results write into the reply.
    Friend Sub Put(ParamArray x As Byte())
        B(x)
    End Sub
    Friend ReadOnly Property Coll As Byte()
        Get
            Return Collation
        End Get
    End Property
End Class
