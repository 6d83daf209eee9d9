' Stand-in for SQL Server Express for this program: the T-SQL the program sends, rewritten
' where SQLite lacks the form (N'..', + between strings, parenthesised UNION members,
' TRUNCATE TABLE, len(), dbo., the ideographic space), and CREATE TABLE from the schema scripts
' (text columns COLLATE NOCASE, date columns COLLATE SQLDATE, IDENTITY as AUTOINCREMENT).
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

    ' Opens an .mdf (SQLite) file; SQLDATE compares date texts of any format as dates.
    Public Function Open(file As String, create As Boolean) As SqliteConnection
        Dim cs As New SqliteConnectionStringBuilder With {.DataSource = file, .Pooling = False,
            .Mode = If(create, SqliteOpenMode.ReadWriteCreate, SqliteOpenMode.ReadWrite)}
        Dim db As New SqliteConnection(cs.ToString())
        db.Open()
        db.CreateCollation("SQLDATE", AddressOf CompareDates)
        Return db
    End Function

    Public Function ParseDate(s As String, ByRef d As Date) As Boolean
        Return Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) OrElse
               Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d)
    End Function

    Function CompareDates(a As String, b As String) As Integer
        Dim da, db As Date
        Dim pa = ParseDate(a, da), pb = ParseDate(b, db)
        If pa AndAlso pb Then Return da.CompareTo(db)
        If pa <> pb Then Return If(pa, -1, 1)
        Return String.Compare(a, b, StringComparison.OrdinalIgnoreCase)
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
                        result.Add(CreateTable(stmt))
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
            Case "nvarchar", "nchar", "varchar", "char", "ntext", "text", "sysname" : Return "NOCASE"
            Case "datetime", "datetime2", "smalldatetime", "date" : Return "SQLDATE"
        End Select
        Return Nothing
    End Function

    ' CREATE TABLE x (col type [(n|max)] [IDENTITY(1,1)] [PRIMARY KEY] ..., ...)
    Function CreateTable(t As List(Of Tok)) As String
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
        Dim outDefs As New List(Of String)
        For Each d In defs
            d.RemoveAll(Function(x) x.Is_("CLUSTERED") OrElse x.Is_("NONCLUSTERED"))
            Dim a = NextTok(d, -1, 1)
            If a < 0 Then Continue For
            Dim b = NextTok(d, a, 1)
            If d(a).Is_("CONSTRAINT") OrElse d(a).Is_("PRIMARY") Then
                If hasIdentity AndAlso d.Any(Function(x) x.Is_("PRIMARY")) Then Continue For
                outDefs.Add(String.Concat(d.Select(Function(x) x.Text)))
                Continue For
            End If
            If b < 0 Then outDefs.Add(d(a).Text) : Continue For
            If d.Any(Function(x) x.Is_("IDENTITY")) Then
                outDefs.Add(d(a).Text & " INTEGER PRIMARY KEY AUTOINCREMENT")
                Continue For
            End If
            Dim coll = TypeClass(d(b).Text)
            Dim typeEnd = b
            Dim argOpen = NextTok(d, b, 1)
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
        Return String.Concat(t.Take(open + 1).Select(Function(x) x.Text)) & String.Join(",", outDefs) &
               String.Concat(t.Skip(close).Select(Function(x) x.Text))
    End Function

End Module
