' Loads one stored perm record for the current customer into one slot of the Dataパーマ form, where
' slot numbers run from 0 to 6 and each slot reads from its own table, T_PERM0 to T_PERM6.
' パーマデータ表示 first maps its argument into that range and turns it into a string. That string is used
' both as the table suffix and as the index into every control array. One connection, built from
' the M_設定 path parts, serves a run of single-column ExecuteScalar queries keyed by the number in
' Data顧客.No. Each column is copied into the control of the same name, failures blank the control,
' and the slot string is finally passed to PrmJpg.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports System.Web
Imports System.Net.Mail
Imports System.Management
Imports System.Security.Cryptography

Partial Module Module1
    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    '~~~~~~~~~~~~~~~~~~~~~~~~~~             エラートラップ付きSQL文               ~~~~~~~~~~~~~~~~~~~~~~~~~~
    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

    'パーマデータ表示
    Sub パーマデータ表示(ByVal Num As Integer)
        ' The caller may pass any integer, because it is clamped below. One connection and one
        ' command object serve every query in this routine; the connection is closed only at the
        ' end, after the last field is filled.
        Dim conn As New SqlConnection
        Dim comm As New SqlCommand
        ' LCase on an Integer converts it to a string and back under Option Strict Off; digits
        ' have no case, so Num keeps its value.
        Num = LCase(Num)
        ' This wraps only one step past each end but applies to any value outside the range: 7 or
        ' 100 both become 0, and -1 or -50 both become 6, so the result is always between 0 and 6.
        If Num > 6 Then
            Num = 0
        End If
        If Num < 0 Then
            Num = 6
        End If
        Dim S1 As String = ""
        ' Str puts a leading space before non-negative numbers, so Str(3) is " 3", and Trim turns
        ' it into "3". A stray space here would break both the table name and the control index.
        S1 = Str(Num)
        S1 = Trim(S1)
        Dim MySha1 As String = "dataパーマ" & S1

        'SQL接続文字列設定
        conn.ConnectionString = M_設定.SQL_FN_Dir & "PERM" & M_設定.SQL_FN_Ext
        ' The connection string is M_設定.SQL_FN_Dir, then "PERM", then M_設定.SQL_FN_Ext; every slot
        ' uses this same database and only the table name changes.
        Try
            conn.Open()
        Catch ex As Exception
            If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then

            End If
            ' If the open fails, the error is reported, a message asks for a server restart, and
            ' ChkSql runs. DoEvents then lets the UI process pending messages, and
            ' Server_Close_Flag is set. The routine exits before any control of this slot is
            ' touched, so the slot keeps whatever it showed before.
            Call ChkErrMess(ex.Message)
            Call Message_Show(ex.Message & vbCrLf & "ファイルが専有されているようです。" & vbCrLf & "サーバの再起動をお願いします。")
            Call ChkSql()
            System.Windows.Forms.Application.DoEvents()
            M_設定.Server_Close_Flag = True
            Exit Sub
        End Try

        'コマンドオブジェクトの設定　ValueからコマンドとSQL文を作成
        comm.Connection = conn

        Dim stDate As String
        ' The key goes through Val, then Str and Trim, so only a number reaches the SQL. "0042"
        ' becomes 42 and then "42", "12abc" becomes 12, and empty or non-numeric text becomes 0,
        ' which queries 番号=0. With S1 = "3" and key 42, the text is SELECT 日付 FROM T_PERM3 where
        ' 番号=42.
        comm.CommandText = "SELECT 日付 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            ' ExecuteScalar returns the first column of the first row. If no row matches it
            ' returns Nothing, which leaves the Text empty. A NULL column comes back as DBNull,
            ' whose conversion to String throws, so the Catch blanks the box. The string index S1
            ' is converted to an integer implicitly.
            Dataパーマ.P日付(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Dataパーマ.P日付(S1).Text = ""
        End Try

        Try
            stDate = comm.ExecuteScalar
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            stDate = ""
        End Try

        ' Each following block reuses comm and only swaps CommandText, so every displayed field
        ' costs one database round trip against the same open connection.
        comm.CommandText = "SELECT 担当 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.主担当(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Dataパーマ.主担当(S1).Text = ""
        End Try

        comm.CommandText = "SELECT スタイル FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.スタイル(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Dataパーマ.スタイル(S1).Text = ""
        End Try

        comm.CommandText = "SELECT S項目 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.S項目(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Call ChkErrMess(ex.Message)
            Dataパーマ.S項目(S1).Text = ""
        End Try

        ' From S金額 on, a failed query only blanks its box; unlike the earlier fields, the message
        ' is not passed to ChkErrMess.
        comm.CommandText = "SELECT S金額 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.S金額(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.S金額(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 技術 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.技術(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.技術(S1).Text = ""
        End Try

        comm.CommandText = "SELECT G項目 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.G項目(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.G項目(S1).Text = ""
        End Try

        comm.CommandText = "SELECT G金額 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.G金額(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.G金額(S1).Text = ""
        End Try

        ' The eight numbered 薬液 columns map one-to-one onto the control arrays 薬液1 to 薬液8 on
        ' Dataパーマ. Adding a column means adding a block here and a matching control array with an
        ' element for each slot index.
        comm.CommandText = "SELECT 薬液1 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液1(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液1(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液2 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液2(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液2(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液3 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液3(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液3(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液4 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液4(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液4(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液5 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液5(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液5(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液6 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液6(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液6(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液7 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液7(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液7(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液8 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液8(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液8(S1).Text = ""
        End Try

        ' The 薬液量 columns use the same numbering as the 薬液 columns, so 薬液量1 sits beside 薬液1 in the
        ' same slot; keep the two series the same length when extending either.
        comm.CommandText = "SELECT 薬液量1 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液量1(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液量1(S1).Text = ""
        End Try


        comm.CommandText = "SELECT 薬液量2 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液量2(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液量2(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液量3 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液量3(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液量3(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液量4 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液量4(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液量4(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液量5 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液量5(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液量5(S1).Text = ""
        End Try


        comm.CommandText = "SELECT 薬液量6 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液量6(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液量6(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液量7 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液量7(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液量7(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 薬液量8 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.薬液量8(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.薬液量8(S1).Text = ""
        End Try

        ' パート1 to パート6 follow the same pattern, with six numbered columns, each blanked on its own
        ' if its query fails.
        comm.CommandText = "SELECT パート1 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.パート1(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.パート1(S1).Text = ""
        End Try


        comm.CommandText = "SELECT パート2 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.パート2(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.パート2(S1).Text = ""
        End Try

        comm.CommandText = "SELECT パート3 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.パート3(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.パート3(S1).Text = ""
        End Try

        comm.CommandText = "SELECT パート4 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.パート4(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.パート4(S1).Text = ""
        End Try

        comm.CommandText = "SELECT パート5 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.パート5(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.パート5(S1).Text = ""
        End Try

        comm.CommandText = "SELECT パート6 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.パート6(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.パート6(S1).Text = ""
        End Try

        ' 施術1 to 施術6 mirror the パート series: six numbered columns read one at a time into the
        ' controls of the same name.
        comm.CommandText = "SELECT 施術1 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.施術1(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.施術1(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 施術2 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.施術2(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.施術2(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 施術3 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.施術3(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.施術3(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 施術4 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.施術4(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.施術4(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 施術5 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.施術5(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.施術5(S1).Text = ""
        End Try

        comm.CommandText = "SELECT 施術6 FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.施術6(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.施術6(S1).Text = ""
        End Try

        ' タイム and メモ are the last two single fields read. Like the others, a missing row or NULL
        ' value leaves them as empty text rather than keeping the slot's earlier contents.
        comm.CommandText = "SELECT タイム FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.タイム(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.タイム(S1).Text = ""
        End Try

        comm.CommandText = "SELECT メモ FROM " & "T_PERM" & S1 & " where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataパーマ.メモ(S1).Text = comm.ExecuteScalar()
        Catch ex As Exception
            Dataパーマ.メモ(S1).Text = ""
        End Try

        ' This point is reached after all field queries, because each query catches its own
        ' exception; the only early exit is the failed open above, which never opened the
        ' connection.
        conn.Close()
        conn.Dispose()
        ' PrmJpg gets the same normalized slot string as the tables and control arrays, and it
        ' runs after the database connection has been released.
        PrmJpg(S1)
    End Sub

End Module
