' Stand-in for SQL Server Express for this program: the wire formats (NTLM CHALLENGE inside an
' SPNEGO negTokenResp, RPC parameter values, COLMETADATA and ROW tokens; time columns as TIMEN).
Imports System.Globalization
Imports System.IO
Imports System.Numerics
Imports System.Text
Imports Microsoft.Data.Sqlite

''' <summary>
''' Builds the bytes the session sends and decodes the RPC values it receives. Ntlm answers the SSPI
''' login, and ParamValue turns each RPC parameter into a value SQLite can bind. Results buffers a
''' whole result set so it can choose column types before writing COLMETADATA and ROW tokens through
''' TdsSession.Put.
''' </summary>
Public Module Ntlm
    ' Answer to the client's SPNEGO(NTLM NEGOTIATE): negTokenResp(accept-incomplete, NTLM, CHALLENGE).
    Public Function Challenge(spnego As Byte()) As Byte()
        Dim sig = Encoding.ASCII.GetBytes("NTLMSSP" & ChrW(0))
        Dim at As Integer = -1
        For k = 0 To spnego.Length - 16
            If spnego.Skip(k).Take(8).SequenceEqual(sig) Then at = k : Exit For
        Next
        Dim flags As UInteger = If(at >= 0, BitConverter.ToUInt32(spnego, at + 12), &HE2088297UI)
        flags = (flags And Not 2UI) Or &H800000UI
        Dim info As New MemoryStream
        For Each av In {(2, "WORKGROUP"), (1, "SQLHOST"), (4, "localdomain"), (3, "localhost")}
            Dim v = Encoding.Unicode.GetBytes(av.Item2)
            info.Write(BitConverter.GetBytes(CUShort(av.Item1))) : info.Write(BitConverter.GetBytes(CUShort(v.Length))) : info.Write(v)
        Next
        info.Write(BitConverter.GetBytes(CUShort(7))) : info.Write(BitConverter.GetBytes(CUShort(8)))
        info.Write(BitConverter.GetBytes(Date.UtcNow.ToFileTimeUtc()))
        info.Write(New Byte(3) {})                                  ' MsvAvEOL
        Dim ti = info.ToArray()
        Dim m As New MemoryStream
        m.Write(sig) : m.Write(BitConverter.GetBytes(2))
        m.Write(BitConverter.GetBytes(0S)) : m.Write(BitConverter.GetBytes(0S)) : m.Write(BitConverter.GetBytes(56))
        m.Write(BitConverter.GetBytes(flags))
        Dim nonce(7) As Byte
        Random.Shared.NextBytes(nonce)
        m.Write(nonce) : m.Write(New Byte(7) {})
        m.Write(BitConverter.GetBytes(CUShort(ti.Length))) : m.Write(BitConverter.GetBytes(CUShort(ti.Length))) : m.Write(BitConverter.GetBytes(56))
        m.Write(New Byte() {10, 0, &H61, &H4A, 0, 0, 0, 15})        ' version 10.0.19041, NTLM revision 15
        m.Write(ti)
        Dim mech As Byte() = {&H6, &HA, &H2B, &H6, &H1, &H4, &H1, &H82, &H37, &H2, &H2, &HA}
        Dim seq = Der(&HA0, New Byte() {&HA, 1, 1}).Concat(Der(&HA1, mech)).Concat(Der(&HA2, Der(&H4, m.ToArray()))).ToArray()
        Return Der(&HA1, Der(&H30, seq))
    End Function

    Function Der(tag As Byte, body As Byte()) As Byte()
        Dim len As Byte() = If(body.Length < 128, New Byte() {CByte(body.Length)},
            If(body.Length < 256, New Byte() {&H81, CByte(body.Length)}, New Byte() {&H82, CByte(body.Length >> 8), CByte(body.Length And &HFF)}))
        Return New Byte() {tag}.Concat(len).Concat(body).ToArray()
    End Function
End Module

Public Module ParamValue
    ' Reads TYPE_INFO and value of one RPC parameter at p; gives a value SQLite can bind.
    Public Function Read(m As Byte(), ByRef p As Integer, ByRef isStr As Boolean) As Object
        Dim t = m(p) : p += 1
        isStr = False
        Select Case t
            Case &H1F : Return Nothing
            Case &H30, &H32, &H34, &H38, &H7F, &H3B, &H3E, &H3C, &H7A, &H3A, &H3D     ' fixed length
                Dim n = If(t = &H30 OrElse t = &H32, 1, If(t = &H34, 2, If(t = &H7F OrElse t = &H3E OrElse t = &H3C OrElse t = &H3D, 8, 4)))
                Dim kind As Byte = If(t = &H3B OrElse t = &H3E, &H6D, If(t = &H3C OrElse t = &H7A, &H6E, If(t = &H3A OrElse t = &H3D, &H6F, &H26)))
                Dim v = Decode(kind, m, p, n, 0) : p += n : Return v
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24                                   ' INTN BITN FLTN MONEYN DATETIMN GUID
                p += 1
                Dim n = m(p) : p += 1
                Dim v = If(n = 0, Nothing, Decode(t, m, p, n, 0)) : p += n : Return v
            Case &H6A, &H6C                                                           ' DECIMALN NUMERICN
                Dim scale = m(p + 2) : p += 3
                Dim n = m(p) : p += 1
                Dim v = If(n = 0, Nothing, Decode(&H6A, m, p, n, scale)) : p += n : Return v
            Case &H28, &H29, &H2A, &H2B                                               ' DATE TIME DATETIME2 DATETIMEOFFSET
                Dim scale As Integer = If(t = &H28, 0, m(p)) : If t <> &H28 Then p += 1
                Dim n = m(p) : p += 1
                Dim v = If(n = 0, Nothing, Decode(t, m, p, n, scale)) : p += n : Return v
            Case &HA5, &HA7, &HAD, &HAF, &HE7, &HEF                                   ' var/fixed binary and char
                Dim max As Integer = BitConverter.ToUInt16(m, p) : p += 2
                If t <> &HA5 AndAlso t <> &HAD Then p += 5 : isStr = True
                Dim data As Byte()
                If max = &HFFFF Then
                    Dim total = BitConverter.ToUInt64(m, p) : p += 8
                    If total = ULong.MaxValue Then Return Nothing
                    Dim ms As New MemoryStream
                    Do
                        Dim c = BitConverter.ToInt32(m, p) : p += 4
                        If c = 0 Then Exit Do
                        ms.Write(m, p, c) : p += c
                    Loop
                    data = ms.ToArray()
                Else
                    Dim n As Integer = BitConverter.ToUInt16(m, p) : p += 2
                    If n = &HFFFF Then Return Nothing
                    data = m.Skip(p).Take(n).ToArray() : p += n
                End If
                Return Chars(t, data)
            Case &H22, &H23, &H63                                                     ' IMAGE TEXT NTEXT
                p += 4
                If t <> &H22 Then p += 5 : isStr = True
                Dim n = BitConverter.ToInt32(m, p) : p += 4
                If n = -1 Then Return Nothing
                Dim data = m.Skip(p).Take(n).ToArray() : p += n
                Return Chars(t, data)
        End Select
        ' XML, sql_variant, user-defined and table-valued parameters, which SQL Server accepts,
        ' end here and fail the whole RPC.
        Throw New NotSupportedException("parameter type 0x" & t.ToString("X2") & " is not supported by the stand-in")
    End Function

    Function Chars(t As Byte, data As Byte()) As Object
        Select Case t
            Case &HE7, &HEF, &H63 : Return Encoding.Unicode.GetString(data)
            Case &HA7, &HAF, &H23 : Return Encoding.Latin1.GetString(data)
        End Select
        Return data
    End Function

    Function DateText(d As Date) As String
        Return d.ToString(If(d.Millisecond = 0, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"), CultureInfo.InvariantCulture)
    End Function

    Function Decode(t As Byte, m As Byte(), p As Integer, n As Integer, scale As Integer) As Object
        Select Case t
            Case &H26
                Return If(n = 1, CLng(m(p)), If(n = 2, CLng(BitConverter.ToInt16(m, p)), If(n = 4, CLng(BitConverter.ToInt32(m, p)), BitConverter.ToInt64(m, p))))
            Case &H68 : Return CLng(If(m(p) <> 0, 1, 0))
            Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(m, p)), BitConverter.ToDouble(m, p))
            Case &H6E
                Dim v As Long = If(n = 4, BitConverter.ToInt32(m, p), (CLng(BitConverter.ToInt32(m, p)) << 32) Or BitConverter.ToUInt32(m, p + 4))
                Return CDbl(v / 10000D)                     ' SQLite would keep a Decimal as text
            Case &H6F
                If n = 4 Then Return DateText(New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(m, p)).AddMinutes(BitConverter.ToUInt16(m, p + 2)))
                Return DateText(New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(m, p)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(m, p + 4) * 10 / 3.0)))
            Case &H24 : Return New Guid(m.Skip(p).Take(16).ToArray()).ToString()
            Case &H6A
                Dim mag = New BigInteger(m.Skip(p + 1).Take(n - 1).Concat({CByte(0)}).ToArray())
                Dim v = CDec(mag) / CDec(BigInteger.Pow(10, scale))
                ' Decimal and numeric values reach SQLite as Double, so digits past about 15
                ' significant ones are lost, unlike SQL Server's exact decimals.
                Return CDbl(If(m(p) = 1, v, -v))
            Case &H28, &H29, &H2A, &H2B
                Dim days As Integer = 0, tn = If(t = &H28, 0, n - If(t = &H29, 0, 3) - If(t = &H2B, 2, 0))
                Dim ticks As Long = 0
                For k = tn - 1 To 0 Step -1 : ticks = ticks * 256 + m(p + k) : Next
                ticks = ticks * CLng(Math.Pow(10, 7 - scale))
                ' Fractions of a second are dropped here, while SQL Server keeps a time value to
                ' its declared scale.
                If t = &H29 Then Return New TimeSpan(ticks).ToString("hh\:mm\:ss")
                days = m(p + tn) Or (CInt(m(p + tn + 1)) << 8) Or (CInt(m(p + tn + 2)) << 16)
                Dim d = New Date(1, 1, 1).AddDays(days).AddTicks(ticks)
                Return If(t = &H28, d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture), DateText(d))
        End Select
        Return Nothing
    End Function
End Module

Public Module Results
    ' Writes COLMETADATA and ROW tokens for a result set, typed from the declared column types
    ' (or, for expressions, from the first value); returns the row count.
    Public Function Write(s As TdsSession, r As SqliteDataReader) As Long
        Dim n = r.FieldCount
        Dim rows As New List(Of Object())
        Dim decl(n - 1) As String
        While r.Read()
            Dim v(n - 1) As Object
            r.GetValues(v)
            If rows.Count = 0 Then
                For i = 0 To n - 1 : decl(i) = r.GetDataTypeName(i) : Next
            End If
            rows.Add(v)
        End While
        Dim ms As New MemoryStream
        Dim w As New BinaryWriter(ms)
        Dim kind(n - 1) As String, size(n - 1) As Integer, scale(n - 1) As Integer
        w.Write(CByte(&H81)) : w.Write(CUShort(n))
        For i = 0 To n - 1
            If rows.Count = 0 Then
                Try : decl(i) = r.GetDataTypeName(i) : Catch : decl(i) = "" : End Try
            End If
            Dim d = If(decl(i), "").ToLowerInvariant()
            Dim col = i
            Dim vals = rows.Select(Function(x) x(col)).Where(Function(x) x IsNot Nothing AndAlso Not TypeOf x Is DBNull).ToList()
            If d = "" OrElse (d = "integer" AndAlso decl(i) = "INTEGER" AndAlso vals.Any(Function(x) Not TypeOf x Is Long)) OrElse
               (decl(i) = "TEXT" OrElse decl(i) = "REAL" OrElse decl(i) = "BLOB") Then
                Dim f = vals.FirstOrDefault()
                d = If(TypeOf f Is Long, If(vals.All(Function(x) TypeOf x Is Long AndAlso CLng(x) = CInt(Math.Clamp(CLng(x), Integer.MinValue, Integer.MaxValue))), "int", "bigint"),
                    If(TypeOf f Is Double, "float", If(TypeOf f Is Byte(), "varbinary", If(TypeOf f Is String, "nvarchar", "int"))))
            End If
            ' Every column is flagged nullable whatever the table declares; SQL Server sends each
            ' column's real nullability.
            w.Write(0) : w.Write(CUShort(9))                        ' user type, flags (nullable, updatable)
            Select Case d
                Case "int", "integer", "bigint", "smallint", "tinyint"
                    kind(i) = "int" : size(i) = If(d = "bigint", 8, If(d = "smallint", 2, If(d = "tinyint", 1, 4)))
                    w.Write(CByte(&H26)) : w.Write(CByte(size(i)))
                Case "bit" : kind(i) = "bit" : w.Write(CByte(&H68)) : w.Write(CByte(1))
                Case "float", "real", "double" : kind(i) = "float" : w.Write(CByte(&H6D)) : w.Write(CByte(8))
                Case "money", "smallmoney" : kind(i) = "money" : w.Write(CByte(&H6E)) : w.Write(CByte(8))
                Case "decimal", "numeric"
                    kind(i) = "dec"
                    ' Precision is always 38, and scale is the largest found in the data, at most
                    ' 10; SQL Server sends the column's declared precision and scale.
                    scale(i) = Math.Min(10, If(vals.Count = 0, 0, vals.Max(Function(x) (Decimal.GetBits(ToDec(x))(3) >> 16) And &HFF)))
                    w.Write(CByte(&H6A)) : w.Write(CByte(17)) : w.Write(CByte(38)) : w.Write(CByte(scale(i)))
                ' All four date types go out as 8-byte DATETIME, so date columns gain a midnight
                ' time and datetime2 values are rounded to 1/300 second; SQL Server sends DATEN
                ' and DATETIME2N for date and datetime2.
                Case "datetime", "datetime2", "smalldatetime", "date" : kind(i) = "date" : w.Write(CByte(&H6F)) : w.Write(CByte(8))
                Case "time" : kind(i) = "time" : w.Write(CByte(&H29)) : w.Write(CByte(7))      ' TIMEN, scale 7 (TDS 7.3+)
                Case "varbinary", "binary", "image", "blob", "timestamp"
                    kind(i) = "bin" : size(i) = If(vals.Any(Function(x) TypeOf x Is Byte() AndAlso CType(x, Byte()).Length > 8000), &HFFFF, 8000)
                    w.Write(CByte(&HA5)) : w.Write(CUShort(size(i)))
                Case Else
                    ' Every other type, char and varchar included, goes out as NVARCHAR; SQL
                    ' Server sends char and varchar columns in their own non-Unicode types.
                    kind(i) = "str" : size(i) = If(vals.Any(Function(x) Convert.ToString(x, CultureInfo.InvariantCulture).Length > 4000), &HFFFF, 8000)
                    w.Write(CByte(&HE7)) : w.Write(CUShort(size(i))) : w.Write(s.Coll)
            End Select
            Dim name = r.GetName(i)
            w.Write(CByte(name.Length)) : w.Write(Encoding.Unicode.GetBytes(name))
        Next
        For Each row In rows
            w.Write(CByte(&HD1))
            For i = 0 To n - 1
                WriteValue(w, kind(i), size(i), scale(i), row(i))
            Next
        Next
        w.Flush()
        s.Put(ms.ToArray())
        Return rows.Count
    End Function

    Function ToDec(x As Object) As Decimal
        If TypeOf x Is String Then
            Dim dv As Decimal
            Return If(Decimal.TryParse(CStr(x), NumberStyles.Float, CultureInfo.InvariantCulture, dv), dv, 0D)
        End If
        If TypeOf x Is Byte() Then Return 0D
        Return Convert.ToDecimal(x, CultureInfo.InvariantCulture)
    End Function

    ' SQL Server converts '' to 0 (numbers) and 1900-01-01 (dates); other text that is no number or
    ' date can only have come through SQLite's loose typing and is sent as NULL.
    Sub WriteValue(w As BinaryWriter, kind As String, size As Integer, scale As Integer, v As Object)
        If TypeOf v Is DBNull Then v = Nothing
        Dim txt = TryCast(v, String)
        If txt IsNot Nothing AndAlso kind <> "str" AndAlso kind <> "bin" Then
            txt = txt.Trim()
            Dim dbl As Double, dt As Date
            If kind = "date" OrElse kind = "time" Then
                v = If(txt = "", New Date(1900, 1, 1), If(ParseDate(txt, dt), CObj(dt), Nothing))
            ElseIf kind = "bit" AndAlso Boolean.TryParse(txt, Nothing) Then
                v = If(Boolean.Parse(txt), 1L, 0L)
            Else
                v = If(txt = "", 0L, If(Double.TryParse(txt, NumberStyles.Float, CultureInfo.InvariantCulture, dbl), CObj(dbl), Nothing))
            End If
        End If
        If (kind = "date" OrElse kind = "time") AndAlso (TypeOf v Is Long OrElse TypeOf v Is Double) Then v = Nothing
        Select Case kind
            Case "int"
                If v Is Nothing Then w.Write(CByte(0)) : Return
                Dim l = CLng(Math.Round(Convert.ToDouble(v, CultureInfo.InvariantCulture)))
                If TypeOf v Is Long Then l = CLng(v)
                w.Write(CByte(size))
                Select Case size
                    Case 1 : w.Write(CByte(l And &HFF))
                    Case 2 : w.Write(CShort(l))
                    Case 4 : w.Write(CInt(l))
                    Case Else : w.Write(l)
                End Select
            Case "bit"
                If v Is Nothing Then w.Write(CByte(0)) : Return
                w.Write(CByte(1)) : w.Write(CByte(If(Convert.ToDouble(v, CultureInfo.InvariantCulture) <> 0, 1, 0)))
            Case "float"
                If v Is Nothing Then w.Write(CByte(0)) : Return
                w.Write(CByte(8)) : w.Write(Convert.ToDouble(v, CultureInfo.InvariantCulture))
            Case "money"
                If v Is Nothing Then w.Write(CByte(0)) : Return
                Dim l = CLng(Math.Round(ToDec(v) * 10000D))
                w.Write(CByte(8)) : w.Write(CInt(l >> 32)) : w.Write(CUInt(l And &HFFFFFFFFL))
            Case "dec"
                If v Is Nothing Then w.Write(CByte(0)) : Return
                Dim d = Math.Round(ToDec(v), scale)
                Dim mag = BigInteger.Abs(New BigInteger(d * CDec(Math.Pow(10, scale))))
                Dim bytes = mag.ToByteArray()
                w.Write(CByte(17)) : w.Write(CByte(If(d < 0, 0, 1)))
                For k = 0 To 15 : w.Write(If(k < bytes.Length, bytes(k), CByte(0))) : Next
            Case "date"
                If v Is Nothing Then w.Write(CByte(0)) : Return
                Dim dt = CDate(v)
                Dim days = CInt((dt.Date - New Date(1900, 1, 1)).TotalDays)
                w.Write(CByte(8)) : w.Write(days) : w.Write(CUInt(Math.Round(dt.TimeOfDay.TotalMilliseconds * 3 / 10)))
            Case "time"
                If v Is Nothing Then w.Write(CByte(0)) : Return
                Dim ticks = CDate(v).TimeOfDay.Ticks
                w.Write(CByte(5)) : w.Write(CUInt(ticks And &HFFFFFFFFL)) : w.Write(CByte(ticks >> 32))
            Case Else
                Dim data As Byte() = Nothing
                If v IsNot Nothing Then
                    data = If(TryCast(v, Byte()), If(kind = "bin", Encoding.UTF8.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture)),
                                                    Encoding.Unicode.GetBytes(Convert.ToString(v, CultureInfo.InvariantCulture))))
                    If kind = "str" AndAlso TypeOf v Is Byte() Then data = Encoding.Unicode.GetBytes(Encoding.UTF8.GetString(CType(v, Byte())))
                End If
                If size = &HFFFF Then
                    If data Is Nothing Then w.Write(ULong.MaxValue) : Return
                    w.Write(CULng(data.Length))
                    If data.Length > 0 Then w.Write(data.Length) : w.Write(data)
                    w.Write(0)
                Else
                    If data Is Nothing Then w.Write(UShort.MaxValue) : Return
                    w.Write(CUShort(data.Length)) : w.Write(data)
                End If
        End Select
    End Sub
End Module
