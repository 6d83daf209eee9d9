' Stand-in for SQL Server Express for this program: the T-SQL the program sends, rewritten
' where SQLite lacks the form (N'..', + between strings, parenthesised UNION members,
' TRUNCATE TABLE, len(), dbo., the ideographic space), and CREATE TABLE from the schema scripts
' (text columns COLLATE JAPANESE_CI_AS, date and time columns COLLATE SQLDATE, IDENTITY as
' AUTOINCREMENT, and triggers that convert what is written to number, bit, date and time columns as
' SQL Server does).
Imports System.Globalization
Imports Microsoft.Data.Sqlite

Public Module TSql

    ReadOnly StartWords As String() = {"INSERT", "CREATE", "UPDATE", "DELETE", "DROP", "TRUNCATE", "ALTER", "SET", "USE"}

    Public Class Tok
        Public Kind As Char   ' s string, w word, p @param, n number, o other, " " space
        Public Text As String
        Sub New(k As Char, t As String)
            Kind = k : Text = t
        End Sub
        Function Is_(word As String) As Boolean
            Return Kind = "w"c AndAlso String.Equals(Text.Trim("["c, "]"c), word, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    ' SQL Server's Japanese_CI_AS: case-, kana- and width-insensitive, accent-sensitive. ICU's root
    ' collation does it (its Japanese tailoring tells ｶｰ from カー even when ignoring width).
    ReadOnly Japanese As CompareInfo = CultureInfo.InvariantCulture.CompareInfo
    Const CI_AS As CompareOptions = CompareOptions.IgnoreCase Or CompareOptions.IgnoreKanaType Or CompareOptions.IgnoreWidth

    ' Opens an .mdf (SQLite) file; SQLDATE compares date texts of any format as dates; text
    ' compares (=, ORDER BY, and LIKE through like()) as Japanese_CI_AS.
    Public Function Open(file As String, create As Boolean) As SqliteConnection
        Dim cs As New SqliteConnectionStringBuilder With {.DataSource = file, .Pooling = False,
            .Mode = If(create, SqliteOpenMode.ReadWriteCreate, SqliteOpenMode.ReadWrite)}
        Dim db As New SqliteConnection(cs.ToString())
        db.Open()
        db.CreateCollation("SQLDATE", AddressOf CompareDates)
        ' This comparison counts trailing spaces, so 'a' and 'a ' differ here, while SQL Server
        ' pads with spaces before comparing text with = and finds them equal.
        db.CreateCollation("JAPANESE_CI_AS", Function(a, b) Japanese.Compare(a, b, CI_AS))
        db.CreateFunction(Of Object, Object, Object)("like", AddressOf SqlLike, True)
        db.CreateFunction(Of Object, String, Object)("tsqlconv", AddressOf Conv, True)
        Return db
    End Function

    Public Function ParseDate(s As String, ByRef d As Date) As Boolean
        Return Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) OrElse
               Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d)
    End Function

    ' The value SQL Server stores when v is written to a column of the given type.
    Function Conv(v As Object, type As String) As Object
        Dim s = TryCast(v, String)
        If s Is Nothing AndAlso Not (TypeOf v Is Long OrElse TypeOf v Is Double) Then Return v
        Dim ci = CultureInfo.InvariantCulture
        Dim num As Double, d As Date, ts As TimeSpan
        If s IsNot Nothing Then s = s.Trim()
        Select Case type
            Case "int", "bigint", "smallint", "tinyint", "bit"
                If s = "" AndAlso s IsNot Nothing Then Return 0L
                If type = "bit" AndAlso Boolean.TryParse(s, Nothing) Then Return If(Boolean.Parse(s), 1L, 0L)
                If s IsNot Nothing AndAlso Not Double.TryParse(s, NumberStyles.Float, ci, num) Then
                    Throw New FormatException("Conversion failed when converting the nvarchar value '" & s & "' to data type " & type & ".")
                End If
                If s Is Nothing Then num = Convert.ToDouble(v, ci)
                If type = "bit" Then Return If(num <> 0, 1L, 0L)
                If s IsNot Nothing AndAlso Not Long.TryParse(s, NumberStyles.AllowLeadingSign, ci, Nothing) Then
                    Throw New FormatException("Conversion failed when converting the nvarchar value '" & s & "' to data type " & type & ".")
                End If
                ' No range check is made for the smaller integer types: 300 written to a tinyint
                ' column is stored as 300 here, while SQL Server raises an overflow error.
                Return CLng(Math.Truncate(num))
            Case "money", "smallmoney", "decimal", "numeric", "float", "real"
                If s Is Nothing Then Return v
                ' Empty text gives 0 for each of these types here; SQL Server gives 0 for money
                ' and float but raises a conversion error when empty text is cast to decimal or
                ' numeric.
                If s = "" Then Return 0L
                If Not Double.TryParse(s, NumberStyles.Float Or NumberStyles.AllowThousands Or NumberStyles.AllowCurrencySymbol, ci, num) Then
                    Throw New FormatException("Error converting data type nvarchar to " & type & ".")
                End If
                Return num
            Case "datetime", "datetime2", "smalldatetime", "date", "time"
                ' A number written to a date or time column becomes a day count from 1900-01-01
                ' here, whereas SQL Server allows that only for datetime and smalldatetime and
                ' refuses it for date and time.
                If s Is Nothing Then
                    d = New Date(1900, 1, 1).AddDays(Convert.ToDouble(v, ci))
                ElseIf s = "" Then
                    d = New Date(1900, 1, 1)
                ElseIf type = "time" AndAlso TimeSpan.TryParse(s, ci, ts) AndAlso ts < TimeSpan.FromDays(1) Then
                    d = New Date(1900, 1, 1).Add(ts)
                ElseIf Not ParseDate(s, d) Then
                    Throw New FormatException("Conversion failed when converting date and/or time from character string.")
                End If
                If type = "date" Then Return d.ToString("yyyy-MM-dd", ci)
                If type = "time" Then Return d.ToString(If(d.Millisecond = 0, "HH:mm:ss", "HH:mm:ss.fff"), ci)
                Return ParamValue.DateText(d)
        End Select
        Return v
    End Function

    Function CompareDates(a As String, b As String) As Integer
        Dim da, db As Date
        Dim pa = ParseDate(a, da), pb = ParseDate(b, db)
        If pa AndAlso pb Then Return da.CompareTo(db)
        If pa <> pb Then Return If(pa, -1, 1)
        Return String.Compare(a, b, StringComparison.OrdinalIgnoreCase)
    End Function

    ' value LIKE pattern (SQLite calls like(pattern, value)) with SQL Server's % and _.
    Function SqlLike(pattern As Object, value As Object) As Object
        If pattern Is Nothing OrElse value Is Nothing OrElse TypeOf pattern Is DBNull OrElse TypeOf value Is DBNull Then Return Nothing
        Return Matches(Convert.ToString(value, CultureInfo.InvariantCulture), 0, Convert.ToString(pattern, CultureInfo.InvariantCulture), 0)
    End Function

    Function Matches(s As String, i As Integer, p As String, j As Integer) As Boolean
        If j = p.Length Then Return i = s.Length
        If p(j) = "%"c Then Return Enumerable.Range(i, s.Length - i + 1).Any(Function(k) Matches(s, k, p, j + 1))
        If p(j) = "_"c Then Return i < s.Length AndAlso Matches(s, i + 1, p, j + 1)
        ' Brackets are matched as plain characters here, unlike SQL Server's LIKE, where [abc] and
        ' [^abc] match one character from, or outside, a set.
        Dim e = p.IndexOfAny({"%"c, "_"c}, j)
        If e < 0 Then e = p.Length
        Dim lit = p.Substring(j, e - j)
        ' The text matched may be longer or shorter than lit (ｶﾞ matches ガ).
        Return Japanese.IsPrefix(s.Substring(i), lit, CI_AS) AndAlso
            Enumerable.Range(i, s.Length - i + 1).Any(Function(k) Japanese.Compare(s, i, k - i, lit, 0, lit.Length, CI_AS) = 0 AndAlso Matches(s, k, p, e))
    End Function

    Function IsIdent(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c OrElse
               (AscW(c) > 127 AndAlso Not Char.IsWhiteSpace(c) AndAlso Not Char.IsPunctuation(c))
    End Function

    Public Function Lex(sql As String) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i As Integer = 0
        While i < sql.Length
            Dim c As Char = sql(i)
            Dim j As Integer = i + 1
            If c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso j < sql.Length AndAlso sql(j) = "'"c AndAlso (i = 0 OrElse Not IsIdent(sql(i - 1)))) Then
                Dim st As Integer = If(c = "'"c, i, j)
                j = st + 1
                Do While j < sql.Length
                    If sql(j) = "'"c Then
                        If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then j += 1 Else Exit Do
                    End If
                    j += 1
                Loop
                j = Math.Min(j + 1, sql.Length)
                r.Add(New Tok("s"c, sql.Substring(st, j - st)))     ' N'..' becomes '..'
            ElseIf c = "["c OrElse c = """"c Then
                j = sql.IndexOf(If(c = "["c, "]"c, """"c), j)
                j = If(j < 0, sql.Length, j + 1)
                r.Add(New Tok("w"c, sql.Substring(i, j - i)))
            ElseIf c = "-"c AndAlso j < sql.Length AndAlso sql(j) = "-"c Then
                j = sql.IndexOf(vbLf, j)
                If j < 0 Then j = sql.Length
                r.Add(New Tok(" "c, " "))
            ElseIf c = "/"c AndAlso j < sql.Length AndAlso sql(j) = "*"c Then
                j = sql.IndexOf("*/", j)
                j = If(j < 0, sql.Length, j + 2)
                r.Add(New Tok(" "c, " "))
            ElseIf Char.IsWhiteSpace(c) Then
                Do While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j)) : j += 1 : Loop
                r.Add(New Tok(" "c, sql.Substring(i, j - i).Replace(ChrW(&H3000), " "c)))
            ElseIf c = "@"c OrElse IsIdent(c) Then
                Do While j < sql.Length AndAlso (IsIdent(sql(j)) OrElse sql(j) = "@"c) : j += 1 : Loop
                r.Add(New Tok(If(c = "@"c, "p"c, If(Char.IsDigit(c), "n"c, "w"c)), sql.Substring(i, j - i)))
            Else
                r.Add(New Tok("o"c, c.ToString()))
            End If
            i = j
        End While
        Return r
    End Function

    Function NextTok(t As List(Of Tok), i As Integer, dir As Integer) As Integer
        i += dir
        Do While i >= 0 AndAlso i < t.Count AndAlso t(i).Kind = " "c : i += dir : Loop
        Return If(i >= 0 AndAlso i < t.Count, i, -1)
    End Function

    Function Matching(t As List(Of Tok), open As Integer) As Integer
        Dim depth As Integer = 0
        For k = open To t.Count - 1
            If t(k).Kind = "o"c AndAlso t(k).Text = "(" Then depth += 1
            If t(k).Kind = "o"c AndAlso t(k).Text = ")" Then depth -= 1 : If depth = 0 Then Return k
        Next
        Return -1
    End Function

    ' Rewrites one T-SQL batch and splits it into SQLite statements (SET and USE are dropped).
    ' stringParams: the names of the parameters that carry text, for `+` between strings.
    Public Function Rewrite(sql As String, stringParams As HashSet(Of String)) As List(Of String)
        Dim t = Lex(sql)
        Dim isStr = Function(k As Integer) k >= 0 AndAlso (t(k).Kind = "s"c OrElse
            (t(k).Kind = "p"c AndAlso stringParams IsNot Nothing AndAlso stringParams.Contains(t(k).Text)))
        For i = 0 To t.Count - 1
            Dim n = NextTok(t, i, 1), p = NextTok(t, i, -1)
            If (t(i).Is_("dbo")) AndAlso n >= 0 AndAlso t(n).Text = "." Then
                t(i).Text = "" : t(n).Text = ""
            ElseIf t(i).Is_("TRUNCATE") AndAlso n >= 0 AndAlso t(n).Is_("TABLE") Then
                t(i).Text = "DELETE" : t(n).Text = "FROM"
            ElseIf t(i).Is_("len") AndAlso n >= 0 AndAlso t(n).Text = "(" Then
                t(i).Text = "length"
            ElseIf t(i).Kind = "o"c AndAlso t(i).Text = "+" AndAlso (isStr(p) OrElse isStr(n)) Then
                t(i).Text = "||"
            ElseIf t(i).Kind = "o"c AndAlso t(i).Text = "(" AndAlso n >= 0 AndAlso t(n).Is_("SELECT") Then
                Dim close = Matching(t, i)
                Dim after = If(close < 0, -1, NextTok(t, close, 1))
                If close > 0 AndAlso (p < 0 OrElse t(p).Is_("UNION") OrElse t(p).Is_("ALL") OrElse t(p).Text = ";" OrElse
                                      (after >= 0 AndAlso t(after).Is_("UNION"))) Then
                    t(i).Text = " " : t(close).Text = " "
                End If
            End If
        Next
        ' Statements end at ";", or where a line starts with one of StartWords (T-SQL needs no ";";
        ' UPDATE's own SET excepted);
        ' SET and USE statements end at ON/OFF or at the end of their line, and are dropped.
        Dim result As New List(Of String)
        Dim stmt As New List(Of Tok)
        Dim depth As Integer = 0
        For k = 0 To t.Count
            Dim tk = If(k < t.Count, t(k), Nothing)
            Dim first = NextTok(stmt, -1, 1)
            Dim isSet = first >= 0 AndAlso (stmt(first).Is_("SET") OrElse stmt(first).Is_("USE"))
            If isSet AndAlso tk IsNot Nothing AndAlso (tk.Is_("ON") OrElse tk.Is_("OFF") OrElse (tk.Kind = " "c AndAlso tk.Text.Contains(vbLf))) Then
                stmt.Clear()
                Continue For
            End If
            Dim lineStart = tk IsNot Nothing AndAlso depth = 0 AndAlso k > 0 AndAlso t(k - 1).Kind = " "c AndAlso
                            t(k - 1).Text.Contains(vbLf) AndAlso StartWords.Any(Function(w) tk.Is_(w)) AndAlso
                            Not (tk.Is_("SET") AndAlso first >= 0 AndAlso stmt(first).Is_("UPDATE") AndAlso Not stmt.Any(Function(x) x.Is_("SET")))
            If tk Is Nothing OrElse (tk.Kind = "o"c AndAlso tk.Text = ";") OrElse lineStart Then
                If first >= 0 AndAlso Not isSet Then
                    Dim second = NextTok(stmt, first, 1)
                    If stmt(first).Is_("CREATE") AndAlso second >= 0 AndAlso stmt(second).Is_("TABLE") Then
                        Dim after As New List(Of String)
                        result.Add(CreateTable(stmt, after))
                        result.AddRange(after)
                    Else
                        result.Add(String.Concat(stmt.Select(Function(x) x.Text)).Trim())
                    End If
                End If
                stmt.Clear()
                If lineStart Then stmt.Add(tk)
            Else
                If tk.Kind = "o"c AndAlso tk.Text = "(" Then depth += 1
                If tk.Kind = "o"c AndAlso tk.Text = ")" Then depth -= 1
                stmt.Add(tk)
            End If
        Next
        Return result
    End Function

    Function TypeClass(type As String) As String
        Select Case type.Trim("["c, "]"c).ToLowerInvariant()
            Case "nvarchar", "nchar", "varchar", "char", "ntext", "text", "sysname" : Return "JAPANESE_CI_AS"
            Case "datetime", "datetime2", "smalldatetime", "date", "time" : Return "SQLDATE"
        End Select
        Return Nothing
    End Function

    ReadOnly ConvTypes As String() = {"int", "bigint", "smallint", "tinyint", "bit", "money", "smallmoney", "decimal", "numeric",
        "float", "real", "datetime", "datetime2", "smalldatetime", "date", "time"}

    ' CREATE TABLE x (col type [(n|max)] [IDENTITY(1,1)] [PRIMARY KEY] ..., ...); the triggers that
    ' convert written values (tsqlconv) go into after, to run once the table exists.
    Function CreateTable(t As List(Of Tok), after As List(Of String)) As String
        Dim open = t.FindIndex(Function(x) x.Text = "(")
        Dim close = Matching(t, open)
        If open < 0 OrElse close < 0 Then Return String.Concat(t.Select(Function(x) x.Text))
        Dim defs As New List(Of List(Of Tok)) From {New List(Of Tok)}
        Dim depth As Integer = 0
        For k = open + 1 To close - 1
            If t(k).Text = "(" Then depth += 1
            If t(k).Text = ")" Then depth -= 1
            If depth = 0 AndAlso t(k).Text = "," Then defs.Add(New List(Of Tok)) Else defs.Last().Add(t(k))
        Next
        Dim hasIdentity = defs.Any(Function(d) d.Any(Function(x) x.Is_("IDENTITY")))
        Dim outDefs As New List(Of String), convs As New List(Of String)
        For Each d In defs
            d.RemoveAll(Function(x) x.Is_("CLUSTERED") OrElse x.Is_("NONCLUSTERED"))
            Dim a = NextTok(d, -1, 1)
            If a < 0 Then Continue For
            Dim b = NextTok(d, a, 1)
            If d(a).Is_("CONSTRAINT") OrElse d(a).Is_("PRIMARY") Then
                ' When any column has IDENTITY, every PRIMARY KEY constraint is dropped, so a key
                ' on other columns is not enforced here as SQL Server would enforce it.
                If hasIdentity AndAlso d.Any(Function(x) x.Is_("PRIMARY")) Then Continue For
                outDefs.Add(String.Concat(d.Select(Function(x) x.Text)))
                Continue For
            End If
            If b < 0 Then outDefs.Add(d(a).Text) : Continue For
            If d.Any(Function(x) x.Is_("IDENTITY")) Then
                ' The seed and increment in IDENTITY(seed, increment) are dropped, so numbering
                ' starts at 1 and steps by 1 whatever SQL Server would use. The column also
                ' becomes the primary key even if it was not declared one.
                outDefs.Add(d(a).Text & " INTEGER PRIMARY KEY AUTOINCREMENT")
                Continue For
            End If
            Dim ty = d(b).Text.Trim("["c, "]"c).ToLowerInvariant()
            If ConvTypes.Contains(ty) Then convs.Add(d(a).Text & "=tsqlconv(" & d(a).Text & ",'" & ty & "')")
            Dim coll = TypeClass(d(b).Text)
            Dim typeEnd = b
            Dim argOpen = NextTok(d, b, 1)
            ' Only (max) is removed; a length such as (10) stays, but SQLite does not enforce it,
            ' so longer text is stored where SQL Server would raise a truncation error.
            If argOpen >= 0 AndAlso d(argOpen).Text = "(" Then
                typeEnd = Matching(d, argOpen)
                If d.Skip(argOpen).Take(typeEnd - argOpen).Any(Function(x) x.Is_("max")) Then
                    For k = argOpen To typeEnd : d(k).Text = "" : Next
                End If
            End If
            Dim ci = d.FindIndex(Function(x) x.Is_("COLLATE"))
            If ci >= 0 Then
                Dim cn = NextTok(d, ci, 1)
                If coll Is Nothing Then d(ci).Text = "" : d(cn).Text = "" Else d(cn).Text = coll
            ElseIf coll IsNot Nothing Then
                d(typeEnd).Text &= " COLLATE " & coll
            End If
            outDefs.Add(String.Concat(d.Select(Function(x) x.Text)))
        Next
        Dim name = t(NextTok(t, NextTok(t, NextTok(t, -1, 1), 1), 1)).Text.Trim("["c, "]"c)
        For Each ev In {"INSERT", "UPDATE"}
            If convs.Count > 0 Then after.Add("CREATE TRIGGER [" & name & "$" & ev & "] AFTER " & ev & " ON [" & name & "] BEGIN UPDATE [" &
                                              name & "] SET " & String.Join(",", convs) & " WHERE rowid=NEW.rowid; END")
        Next
        Return String.Concat(t.Take(open + 1).Select(Function(x) x.Text)) & String.Join(",", outDefs) &
               String.Concat(t.Skip(close).Select(Function(x) x.Text))
    End Function

End Module
