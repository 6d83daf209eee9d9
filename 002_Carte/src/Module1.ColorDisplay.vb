' Loads one customer's record from one of seven numbered colour tables into the matching slot of
' the Dataカラー control arrays. A slot number is forced into 0 to 6 and turned into text. That text
' serves both as the T_COL table suffix and as the index into every control array, so the table
' read and the slot filled always match. The customer number comes from the Data顧客 No box, and the
' database comes from the shared SQL_FN_Dir and SQL_FN_Ext values. Each field is read by its own
' scalar query over one connection, and a failed read blanks only that box; once the connection is
' closed, ClrJpg gets the same slot text.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Drawing.Color

Partial Module Module1

    ''' <summary>
    ''' Num selects the slot: any value above 6 becomes 0 and any value below 0 becomes 6, so 7 or 9
    ''' both load slot 0 and -1 or -4 both load slot 6.
    ''' </summary>
    Public Sub カラーデータ表示(ByVal Num As Integer)
        Dim cn As New SqlConnection
        Dim cm As New SqlCommand
        Dim Index As String

        ' LCase turns the number into text and the assignment converts it straight back, so Num is
        ' unchanged.
        Num = LCase(Num)
        If Num > 6 Then Num = 0
        If Num < 0 Then Num = 6
        Index = ""
        ' Str puts a leading space before a non-negative number, for example 3 becomes " 3"; the
        ' Trim below strips it so the table name reads T_COL3 and the index text is "3".
        Index = Str(Num)
        Index = Trim(Index)

        ' The file name is SQL_FN_Dir, then COL, then SQL_FN_Ext, so these shared values must
        ' already be set before this runs.
        cn.ConnectionString = SQL_FN_Dir & "COL" & SQL_FN_Ext

' A failed open shows the message, calls ChkSql, lets the UI process pending events and jumps back
' here; the loop ends only when Open succeeds, with no retry count.
SQL_Init_OK:
        'Open connection.
        Try
            cn.Open()
        Catch ex2 As Exception
            If InStr(ex2.Message, "オペレーティング システム エラー 5: ") <> 0 Then
            End If
            ChkErrMess(ex2.Message)
            MsgBox(ex2.Message)
            ChkSql()
            My.Application.DoEvents()
            GoTo SQL_Init_OK
        End Try

        ' The same command object serves every query below; only CommandText changes between them.
        cm.Connection = cn

        ' Val reads the leading number from the No box, so blank or non-numeric text gives 0 and
        ' "12a" gives 12; Str and Trim then render it without a leading space, as with the slot
        ' index.
        cm.CommandText = "SELECT 日付 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            ' Index is text, and Option Strict Off lets it convert implicitly to the number the
            ' control array expects. ExecuteScalar returns the first column of the first matching
            ' row, or Nothing when no row matches.
            Dataカラー.C日付(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            ' Any error from this query or its assignment blanks just this box and moves on, so
            ' one bad column or value never stops the remaining fields from loading.
            Dataカラー.C日付(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 担当1 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C担当1(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C担当1(Index).Text = ""
        End Try


        cm.CommandText = "SELECT スタイル FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.スタイル(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.スタイル(Index).Text = ""
        End Try


        'データセレクト

        cm.CommandText = "SELECT 技術1 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C技術1(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C技術1(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 技術2 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C技術2(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C技術2(Index).Text = ""
        End Try


        ' The 薬液1 to 薬液8 columns, and the 薬液量1 to 薬液量8 columns further down, map one-to-one by
        ' number onto the C薬液n and C薬液量n boxes of the same slot.
        cm.CommandText = "SELECT 薬液1 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液1(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液1(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液2 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液2(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液2(Index).Text = ""
        End Try


        cm.CommandText = "SELECT 薬液3 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液3(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液3(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液4 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液4(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液4(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液5 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液5(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液5(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液6 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液6(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液6(Index).Text = ""
        End Try


        cm.CommandText = "SELECT 薬液7 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液7(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液7(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液8 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液8(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液8(Index).Text = ""
        End Try

        ' Amounts land in the boxes as the text of whatever ExecuteScalar returns; no number
        ' formatting is applied here.
        cm.CommandText = "SELECT 薬液量1 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液量1(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液量1(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液量2 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液量2(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液量2(Index).Text = ""
        End Try


        cm.CommandText = "SELECT 薬液量3 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液量3(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液量3(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液量4 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液量4(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液量4(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液量5 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液量5(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液量5(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液量6 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液量6(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液量6(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液量7 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液量7(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液量7(Index).Text = ""
        End Try

        cm.CommandText = "SELECT 薬液量8 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.C薬液量8(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.C薬液量8(Index).Text = ""
        End Try

        ' The two タイム columns fill boxes with the same names, with no C prefix.
        cm.CommandText = "SELECT タイム1 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.タイム1(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.タイム1(Index).Text = ""
        End Try


        cm.CommandText = "SELECT タイム2 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.タイム2(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.タイム2(Index).Text = ""
        End Try

        cm.CommandText = "SELECT メモ FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.メモ(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.メモ(Index).Text = ""
        End Try

        ' The S and G items and amounts are read as separate queries, each with its own fallback
        ' to an empty box.
        cm.CommandText = "SELECT S項目 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.S項目(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.S項目(Index).Text = ""
        End Try

        cm.CommandText = "SELECT G項目1 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.G項目1(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.G項目1(Index).Text = ""
        End Try


        cm.CommandText = "SELECT G項目2 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.G項目2(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.G項目2(Index).Text = ""
        End Try

        cm.CommandText = "SELECT S金額 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.S金額(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.S金額(Index).Text = ""
        End Try

        ' Column G金額1 feeds the 金額1 box, not one named G金額1, and G金額2 below feeds 金額2, so renaming
        ' either side must keep this pairing.
        cm.CommandText = "SELECT G金額1 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.金額1(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.金額1(Index).Text = ""
        End Try


        cm.CommandText = "SELECT G金額2 FROM T_COL" & Index & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataカラー.金額2(Index).Text = cm.ExecuteScalar()
        Catch ex As Exception
            Dataカラー.金額2(Index).Text = ""
        End Try


        'SQL Close
        cn.Close()
        ' cn is local, so nothing after this point, ClrJpg included, can use this connection.
        cn.Dispose()

        ' Gets the same trimmed slot text that chose the table and the control index, after all
        ' fields of the slot are filled.
        ClrJpg(Index)

    End Sub


End Module
