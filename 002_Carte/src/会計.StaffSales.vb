' Builds a per-staff sales summary for the month picked in Nen and Tuki, and prints the form.
' 担当別表示 rebuilds the Tot table in the TantoSyuukei database. It clears Tot and seeds it with fixed
' six-row blocks. It then reads each receipt of the month's journal database and adds amounts and
' counts to the blocks of the main staff, the register staff and the assistant. Finally it labels
' the blocks, drops those with no staff name and binds Tot to DGV_Tantou. GetTantouNum turns a
' staff name into its index in M_設定.Stuff, and that index selects the block. One connection object
' switches between the journal and Tot, so each switch closes one database before the other opens.
Imports System.Drawing.Printing
Imports System.IO
Imports Microsoft.SqlServer.Management.Smo
Imports System.Windows.Forms.DataVisualization.Charting
Imports M_Func2 = Carte
Partial Public Class 会計
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads Nen, Tuki, Page and 按分 as text, so they must be filled in first. Every database open
    ''' sits in a loop that retries until it succeeds, running ChkErrMess and ChkSql between tries.
    ''' If a database never opens, the method keeps looping.
    ''' </summary>
    Public Sub 担当別表示()

        会計種別呼出()
        ' Year folder then month file, joined with a backslash. It is used for the .mdf existence
        ' check under JurnalDir and for the journal connection string under SQL_FN_Dir &
        ' "Jurnal\".
        Dim Jurnal_F As String = Nen.Text + "\" + Tuki.Text
        Dim Jurnal_F_Ma_Name As String = M_設定.JurnalDir + Jurnal_F + ".mdf"
        ' Only the file's existence is checked. The message puts Jurnal_F in front of 月度.
        If System.IO.File.Exists(Jurnal_F_Ma_Name) = True Then
        Else
            Message_Show(Jurnal_F + "月度の 集計ファイルは存在しません。")
            Exit Sub
        End If
        ' The progress window is put on top, and DoEvents lets it paint before the long posting
        ' loop starts.
        Cursor.Current = Cursors.WaitCursor
        DataMess.Mess2.Text = "担当別売上データ準備中。"
        DataMess.TopMost = True
        DataMess.Show()
        DataMess.Bar1.Visible = True
        My.Application.DoEvents()

        Dim cn2 As New SqlClient.SqlConnection
        Dim sqlComm2 As New SqlClient.SqlCommand

        Dim ColCnt = DGV.ColumnCount
        Dim Tantou_Count = DGV.ColumnCount - 1
        ' The grid's row count is used as the page size when Page_Max is worked out.
        Dim rows = DGV.RowCount
        Dim Kingaku As Integer
        Dim TTs(Tantou_Count) As Integer
        Do
            cn2.ConnectionString = M_設定.SQL_FN_Dir & "TantoSyuukei" + M_設定.SQL_FN_Ext
            Try
                cn2.Open()
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                Continue Do
            End Try
            Exit Do
        Loop

        sqlComm2.Connection = cn2
        ' Clearing Tot first makes each run start from zero instead of adding to an earlier run's
        ' sums. A failure is only reported.
        sqlComm2.CommandText = "delete FROM tot"
        Try
            sqlComm2.ExecuteScalar()
        Catch ex As Exception
            Message_Show(ex.Message)
        End Try

        ' Ids 0 to 185 give 31 blocks of six rows: 担当なし and staff 1 to 30. The cleared table
        ' means every d column starts NULL, and Val reads a NULL cell as 0 below.
        For j As Integer = 0 To 185
            sqlComm2.CommandText = "INSERT INTO Tot (ID) VALUES('" & j.ToString & "')"
            Try
                sqlComm2.ExecuteScalar()
            Catch ex As Exception
                Message_Show(ex.Message)
            End Try
        Next
        cn2.Close()

        Do
            ' Opens the month's journal database, which holds one Tbl1 row per receipt.
            cn2.ConnectionString = M_設定.SQL_FN_Dir + "Jurnal\" & Jurnal_F & M_設定.SQL_FN_Ext
            Try
                cn2.Open()
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                Continue Do
            End Try
            Exit Do
        Loop


        sqlComm2.Connection = cn2
        Dim Syuusei_temp As String = ""

        Dim retucunt As Integer

        Dim Start As Integer = 0
        Dim Finish As Integer = 0

        Dim TantouT As String = ""
        Dim Tantou_No As Integer = 0
        Dim Tantou_temp As String = ""
        Dim T_No_temp = 0

        Dim Too As String = ""
        Dim [To] As Integer = 0


        ' The receipt count sets the page count, the progress maximum and the number of receipts
        ' read in the loop below.
        sqlComm2.CommandText = "SELECT count(*) FROM Tbl1"
        Try
            retucunt = sqlComm2.ExecuteScalar()
        Catch ex As Exception
        End Try


        ' If the count query fails, retucunt stays 0, and the method returns here before Tot is
        ' refilled or the grid is rebound, with the journal closed and the progress bar hidden (the
        ' callers hide the window).
        If retucunt = 0 Then
            cn2.Close()
            DataMess.Bar1.Visible = False
            Exit Sub
        Else
            ' Relies on implicit conversion of the Text values. For example, 45 receipts over 20
            ' rows gives 2.25. That is not whole, so Int(2.25 + 1) stores 3.
            Page_Max.Text = retucunt / rows
            If Page_Max.Text Mod 1 = 0 Then
            Else
                Page_Max.Text = Int(Page_Max.Text + 1)
            End If
        End If
        My.Application.DoEvents()

        Start = Val(Page.Text - 1) * rows
        Finish = Val(Page.Text - 1) * rows + rows
        If Page.Text = "1" Then
            Finish = Finish - 1
        End If

        cn2.Close()

        ' Running totals per staff number 0 to 30, matching Stuff indices, kept across all
        ' receipts. In order they hold main-staff receipt totals, main-staff column counts, signed
        ' register sums, register counts, signed assistant sums and assistant counts. They feed
        ' the 合計 column.
        Dim TantouRez(30) As Integer
        Dim TotTanto(30) As Integer
        Dim Rezi_Visau(30) As Integer
        Dim Rezi_Luma(30) As Integer
        Dim Visaus(30) As Integer
        Dim Visau_Luma(30) As Integer
        ' The value is set to p - 1, so the bar reaches its maximum only after the last receipt
        ' starts.
        DataMess.Bar1.Maximum = retucunt
        ' Receipts are fetched by 番号 = p, so numbers 1 to the count are expected. A missing number
        ' makes ExecuteScalar return Nothing, the ToString call throws, and that receipt is
        ' skipped.
        For p As Integer = 1 To retucunt
            DataMess.Bar1.Value = p - 1
            My.Application.DoEvents()

            Do
                ' The connection may still be open on Tot from the previous receipt, or on the
                ' journal after a skip. Closing an already closed connection does nothing.
                cn2.Close()
                cn2.ConnectionString = M_設定.SQL_FN_Dir & "Jurnal\" & Jurnal_F & M_設定.SQL_FN_Ext
                Try
                    cn2.Open()
                Catch ex As Exception
                    Message_Show(ex.Message)
                    ChkErrMess(ex.Message)
                    ChkSql()
                    Continue Do
                End Try
                Exit Do
            Loop

            sqlComm2.Connection = cn2
            My.Application.DoEvents()

            'レジ１の担当
            sqlComm2.CommandText = "SELECT Syutantou FROM Tbl1 where 番号=" + p.ToString
            Try
                ' A NULL Syutantou gives DBNull, whose ToString is empty, so the receipt falls to
                ' block 0.
                TantouT = sqlComm2.ExecuteScalar.ToString
            Catch ex As Exception
                Continue For
            End Try


            ' A receipt with no main staff is booked to block 0, 担当なし.
            If Len(TantouT) = 0 Then
                TantouT = ""
                Tantou_No = 0
            Else
                ' The staff number is the name's position in M_設定.Stuff.
                Tantou_No = GetTantouNum(TantouT)

            End If
            'レジ１の合計金額
            sqlComm2.CommandText = "SELECT 合計金額 FROM Tbl1 where 番号=" + p.ToString
            Dim TKingaku As Integer = 0
            Try
                ' The string is converted implicitly to Integer. If the conversion fails, for
                ' example on an empty value, this receipt's total is left out of TantouRez.
                TKingaku = sqlComm2.ExecuteScalar.ToString
                TantouRez(Tantou_No) = TantouRez(Tantou_No) + TKingaku
            Catch ex As Exception

            End Try
            Try

                ' The command text still selects 合計金額, so Label_Width shows the current receipt's
                ' total.
                Label_Width.Text = sqlComm2.ExecuteScalar.ToString
            Catch ex As Exception

            End Try
            ' Per-receipt arrays with one slot per Kingaku/Tantou/Assist column, 1 to RetuMAx,
            ' with slot 0 unused. DT keeps each column's full amount. Rezi_Kingaku keeps the
            ' register share left after the assistant's cut.
            Dim DT(M_設定.RetuMAx) As Integer
            Dim Rezi_Kingaku(M_設定.RetuMAx) As Integer
            Dim Visau(M_設定.RetuMAx) As Integer
            Dim TantouR(M_設定.RetuMAx) As Integer
            Dim TantouV(M_設定.RetuMAx) As Integer

            For R As Integer = 1 To M_設定.RetuMAx
                'レジ各金額
                sqlComm2.CommandText = "SELECT Kingaku" + Trim(Str(R)) + " FROM Tbl1 where 番号=" + p.ToString
                Debug.Print(sqlComm2.ExecuteScalar.ToString)
                Dim A As String = sqlComm2.ExecuteScalar.ToString
                ' Val gives 0 for an empty (NULL) or non-numeric value, and the Double is then
                ' stored in Integer arrays.
                Dim Ka As Double = Val(A)
                Rezi_Kingaku(R) = Ka
                DT(R) = Ka


                ''''''''''''''''数値取得
                ''''''''''''''''レジ係りの取得
                sqlComm2.CommandText = "SELECT Tantou" + Trim(Str(R)) + " FROM Tbl1 where 番号=" + p.ToString

                ' An empty register staff falls back to the receipt's main staff.
                If Len(sqlComm2.ExecuteScalar.ToString) <> 0 Then
                    TantouR(R) = GetTantouNum(sqlComm2.ExecuteScalar)
                Else
                    TantouR(R) = Tantou_No
                End If

                sqlComm2.CommandText = "SELECT Assist" + Trim(Str(R)) + " FROM Tbl1 where 番号=" + p.ToString
                If Len(sqlComm2.ExecuteScalar.ToString) <> 0 Then
                    TantouV(R) = GetTantouNum(sqlComm2.ExecuteScalar)
                    ' 按分 is a percentage. An amount of 10000 with 按分 30 gives Visau 3000 to the
                    ' assistant and leaves 7000 to the register staff.
                    Visau(R) = Rezi_Kingaku(R) * Val(按分.Text) / 100
                    Rezi_Kingaku(R) = Rezi_Kingaku(R) - Visau(R)
                Else
                    ' With no assistant, Visau stays 0, so the column posts nothing to rows +4 and
                    ' +5.
                    TantouV(R) = Tantou_No

                End If
            Next
            cn2.Close()

            Do

                ' Switches back to TantoSyuukei to post this receipt into Tot.
                cn2.ConnectionString = M_設定.SQL_FN_Dir & "TantoSyuukei" + M_設定.SQL_FN_Ext
                Try
                    cn2.Open()
                Catch ex As Exception
                    Message_Show(ex.Message)
                    ChkErrMess(ex.Message)
                    ChkSql()
                    Continue Do
                End Try
                Exit Do
            Loop

            sqlComm2.Connection = cn2
            Debug.Print(Tantou_No)
            ' Tot holds six rows per staff number, from n * 6: +0 amount and +1 count under
            ' the receipt's main staff, +2 and +3 under the register staff, +4 and +5 under the
            ' assistant. For example, staff 3 uses Ids 18 to 23.
            Dim TantouPointer As Integer = Tantou_No * 6

            ' This 項目 value is overwritten later by the label loop, which gives every +0 row the
            ' fixed label.
            sqlComm2.CommandText = "update Tot set 項目 = @Koumoku where Id=" & TantouPointer.ToString
            sqlComm2.Parameters.Clear()
            sqlComm2.Parameters.AddWithValue("@Koumoku", TantouT)
            Debug.Print(sqlComm2.CommandText)
            Try
                sqlComm2.ExecuteScalar()
            Catch ex As Exception
                Message_Show(ex.Message)
            End Try
            sqlComm2.Parameters.Clear()

            Dim DouP As Integer = 0
            Dim DouKu As Integer = 0
            Dim ReziP As Integer = 0
            Dim ReziKu As Integer = 0
            Dim VisauP As Integer = 0
            Dim VisauKu As Integer = 0

            ' Each column is posted up to three times, as read-modify-write on that column's d
            ' cell in the target rows.
            For A As Integer = 1 To M_設定.RetuMAx

                ' The full amount goes to the main staff's row +0 and a count to row +1, but only
                ' for non-zero columns.
                If DT(A) <> 0 Then
                    sqlComm2.CommandText = "SELECT d" + Trim(Str(A)) + " FROM Tot where id=" & TantouPointer.ToString

                    Try
                        DouP = Val(sqlComm2.ExecuteScalar.ToString) + DT(A)
                    Catch ex As Exception

                    End Try

                    sqlComm2.CommandText = "update Tot set d" + Trim(Str(A)) + " = " & DouP.ToString & " where Id=" & TantouPointer.ToString

                    Try
                        sqlComm2.ExecuteScalar()
                    Catch ex As Exception
                        Message_Show(ex.Message)
                    End Try
                    '件数を加算
                    sqlComm2.CommandText = "SELECT d" + Trim(Str(A)) + " FROM Tot where id=" & (TantouPointer + 1).ToString

                    ' Val reads a NULL cell as 0, so the first posting to a cell starts its count
                    ' at 1.
                    DouKu = Val(sqlComm2.ExecuteScalar.ToString)
                    DouKu = DouKu + 1
                    TotTanto(Tantou_No) = TotTanto(Tantou_No) + 1
                    sqlComm2.CommandText = "update Tot set d" + Trim(Str(A)) + " = " & DouKu.ToString & " where Id=" & (TantouPointer + 1).ToString

                    Try
                        sqlComm2.ExecuteScalar()
                    Catch ex As Exception
                        Message_Show(ex.Message)
                    End Try
                End If

                ' The register staff's block can differ from the main staff's block, so it gets
                ' its own pointer.
                Dim TantouPointerS As Integer = TantouR(A) * 6

                If Tantou_No = TantouR(A) Then
                Else
                    Debug.Print(Str(Tantou_No) + " " + Str(TantouR(A)))
                End If

                If Rezi_Kingaku(A) <> 0 Then
                    sqlComm2.CommandText = "SELECT d" + Trim(Str(A)) + " FROM Tot where id=" & (TantouPointerS + 2).ToString

                    ReziP = Val(sqlComm2.ExecuteScalar.ToString)
                    Debug.Print(ReziP)
                    ' The d cell adds the amount with no sign. Only Rezi_Visau, which feeds 合計,
                    ' applies the sign from M_設定.ReziSyubetu(A): "+" adds and "-" subtracts. A
                    ' type holding both cancels out, and one holding neither leaves Rezi_Visau
                    ' unchanged.
                    ReziP = ReziP + Rezi_Kingaku(A)
                    'レジの種類　足すか減らすか
                    If InStr(M_設定.ReziSyubetu(A), "+") <> 0 Then
                        Rezi_Visau(TantouR(A)) = Rezi_Visau(TantouR(A)) + Rezi_Kingaku(A)
                    End If
                    If InStr(M_設定.ReziSyubetu(A), "-") <> 0 Then
                        Rezi_Visau(TantouR(A)) = Rezi_Visau(TantouR(A)) - Rezi_Kingaku(A)
                    End If

                    sqlComm2.CommandText = "update Tot set d" + Trim(Str(A)) + " = " & ReziP.ToString & " where Id=" & (TantouPointerS + 2).ToString

                    Try
                        sqlComm2.ExecuteScalar()
                    Catch ex As Exception
                        Message_Show(ex.Message)


                    End Try
                    '件数を加算


                    sqlComm2.CommandText = "SELECT d" + Trim(Str(A)) + " FROM Tot where id=" & (TantouPointerS + 3).ToString

                    ReziKu = Val(sqlComm2.ExecuteScalar.ToString)
                    ReziKu = ReziKu + 1
                    Rezi_Luma(TantouR(A)) = Rezi_Luma(TantouR(A)) + 1

                    sqlComm2.CommandText = "update Tot set d" + Trim(Str(A)) + " = " & ReziKu.ToString & " where Id=" & (TantouPointerS + 3).ToString

                    Try
                        sqlComm2.ExecuteScalar()
                    Catch ex As Exception
                        Message_Show(ex.Message)
                    End Try
                End If

                Dim VisauPointer As Integer = TantouV(A) * 6

                If Visau(A) <> 0 Then
                    sqlComm2.CommandText = "SELECT d" + Trim(Str(A)) + " FROM Tot where id=" & (VisauPointer + 4).ToString
                    VisauP = Val(sqlComm2.ExecuteScalar.ToString)
                    ' The assistant's sign comes from the text of inpレジ.種別(A), not from
                    ' M_設定.ReziSyubetu.
                    VisauP = VisauP + Visau(A)
                    If InStr(M_Func2.inpレジ.種別(A).Text, "+") <> 0 Then
                        Visaus(TantouV(A)) = Visaus(TantouV(A)) + Visau(A)
                    End If
                    If InStr(M_Func2.inpレジ.種別(A).Text, "-") <> 0 Then
                        Visaus(TantouV(A)) = Visaus(TantouV(A)) - Visau(A)
                    End If

                    sqlComm2.CommandText = "update Tot set d" + Trim(Str(A)) + " = " & VisauP.ToString & " where Id=" & (VisauPointer + 4).ToString

                    Try
                        sqlComm2.ExecuteScalar()
                    Catch ex As Exception
                        Message_Show(ex.Message)
                    End Try
                    '件数を加算
                    sqlComm2.CommandText = "SELECT d" + Trim(Str(A)) + " FROM Tot where id=" & (VisauPointer + 5).ToString

                    VisauKu = Val(sqlComm2.ExecuteScalar.ToString)
                    VisauKu = VisauKu + 1
                    Visau_Luma(TantouV(A)) = Visau_Luma(TantouV(A)) + 1

                    sqlComm2.CommandText = "update Tot set d" + Trim(Str(A)) + " = " & VisauKu.ToString & " where Id=" & (VisauPointer + 5).ToString
                    Try
                        sqlComm2.ExecuteScalar()
                    Catch ex As Exception
                        Message_Show(ex.Message)
                    End Try

                End If


                ' The six 合計 cells are rewritten on every column pass from the cumulative arrays,
                ' so after the last receipt each holds the final total. The value is written as a
                ' quoted string.
                sqlComm2.CommandText = "update Tot set 合計 = '" + TantouRez(Tantou_No).ToString + "' where Id=" & TantouPointer.ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                sqlComm2.CommandText = "update Tot set 合計 = '" + TotTanto(Tantou_No).ToString + "' where Id=" & (TantouPointer + 1).ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                ' Uses the current column's register and assistant staff, so every block touched
                ' by this receipt gets its latest running total.
                sqlComm2.CommandText = "update Tot set 合計 = '" + Rezi_Visau(TantouR(A)).ToString + "' where Id=" & (TantouPointerS + 2).ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                sqlComm2.CommandText = "update Tot set 合計 = '" + Rezi_Luma(TantouR(A)).ToString + "' where Id=" & (TantouPointerS + 3).ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                sqlComm2.CommandText = "update Tot set 合計 = '" + Visaus(TantouV(A)).ToString + "' where Id=" & (VisauPointer + 4).ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                sqlComm2.CommandText = "update Tot set 合計 = '" + Visau_Luma(TantouV(A)).ToString + "' where Id=" & (VisauPointer + 5).ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try
            Next
        Next

        ' The whole labelling loop is in one Try, so an error outside the inner Try blocks
        ' silently abandons the remaining labels.
        Try
            Dim iTEM As String = ""
            Dim x As Integer = 0
            DGV_Tantou.RowHeadersVisible = False
            Dim Tantoun As String
            ' Refreshes the staff list before names are read from M_設定.Stuff below.
            ReadStuff()
            x = 0
            Do
                sqlComm2.Parameters.Clear()
                ' Block 0 is labelled 担当なし. Block x takes its name from Stuff(x \ 6), so x = 18
                ' gives Stuff(3), matching 3 * 6 = 18.
                If x = 0 Then
                    ' The N prefix keeps the Japanese text as Unicode. The same applies to the 項目
                    ' labels below.
                    sqlComm2.CommandText = "update Tot set 担当 = N'担当なし' where Id=" & x.ToString
                Else
                    sqlComm2.CommandText = "update Tot set 担当 = @Tantou where Id=" & x.ToString
                    sqlComm2.Parameters.AddWithValue("@Tantou", M_設定.Stuff(x \ 6).ToString)
                    Debug.Print(sqlComm2.CommandText)
                End If
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try
                sqlComm2.Parameters.Clear()



                ' These fixed labels replace the 項目 value written during posting for every block,
                ' used or not.
                sqlComm2.CommandText = "update Tot set 項目 = N'レジの合計金額の計' where Id=" & x.ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                sqlComm2.CommandText = "update Tot set 項目 = N'件数計' where Id=" & (x + 1).ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                sqlComm2.CommandText = "update Tot set 項目 = N'項目の金額の合計' where Id=" & (x + 2).ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                sqlComm2.CommandText = "update Tot set 項目 = N'件数計' where Id=" & (x + 3).ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                sqlComm2.CommandText = "update Tot set 項目 = N'アシ計' where Id=" & (x + 4).ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                sqlComm2.CommandText = "update Tot set 項目 = N'件数計' where Id=" & (x + 5).ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try

                Debug.Print(x)

                x = x + 6
            Loop While x <= 180
        Catch ex As Exception
        End Try


        ' からの担当データを削除

        Dim TantouS As String
        Dim Id As Integer = 0
        ' Walks the first row of each block. A block whose 担当 is empty has all six Ids deleted, so
        ' the grid shows only named staff and 担当なし.
        For p = 0 To 180 Step 6
            sqlComm2.CommandText = "select 担当 from tot where Id=" & p.ToString
            Try
                Tantou_temp = sqlComm2.ExecuteScalar
            Catch ex As Exception
                Message_Show(ex.Message)
            End Try
            If Len(Tantou_temp) <> 0 Then
                Continue For
            End If
            For t = 0 To 5

                Id = p + t
                ' Delete errors go only to the debug output, not to the user.
                sqlComm2.CommandText = "delete from tot where Id= " & Id.ToString
                Try
                    sqlComm2.ExecuteScalar()
                Catch ex As Exception
                    Debug.Print(ex.Message)
                End Try
            Next
        Next


        Dim DStesPrice As DataSet = New DataSet
        Dim DAdapter As SqlClient.SqlDataAdapter
        Dim SqlAdd As String

        ' Only d1 to d30 are selected, whatever RetuMAx is.
        SqlAdd = "SELECT 担当,項目,合計,d1,d2,d3,d4,d5,d6,d7,d8,d9,d10,d11,d12,d13,d14,d15,d16,d17,d18,d19,d20,d21,d22,d23,d24,d25,d26,d27,d28,d29,d30 FROM Tot"

        Do
            Try
                ' The adapter is built from the connection string and opens its own connection. On
                ' failure the caution window shows while ChkErrMess and ChkSql run, and then the
                ' fill is tried again.
                DAdapter = New SqlClient.SqlDataAdapter(SqlAdd, cn2.ConnectionString)
                DAdapter.Fill(DStesPrice, "TEST")
                DGV_Tantou.DataSource = DStesPrice.Tables("TEST")
            Catch ex As Exception
                ' The new error is put above any text already in the caution window.
                frmCaution.Mess.Text = ex.Message + vbCrLf + vbCrLf + frmCaution.Mess.Text
                frmCaution.Show()
                ChkErrMess(ex.Message)
                ChkSql()
                frmCaution.Hide()
                My.Application.DoEvents()
                Continue Do
            End Try
            Exit Do
        Loop
        cn2.Close()
        cn2.Dispose()

        ' Hides the progress window and bar once the grid is bound. DoEvents lets the form
        ' repaint.
        DataMess.Hide()
        DataMess.Bar1.Visible = False
        My.Application.DoEvents()
        DGV_Tantou.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize

    End Sub
    ''' <summary>
    ''' Linear search over Stuff(0) to Stuff(30). It returns the first matching index, so a
    ''' duplicate name always maps to the lower number. It returns -1 when nothing matches. With no
    ''' As clause the result is typed Object.
    ''' </summary>
    Private Function GetTantouNum(Namae As String)
        Dim TantouNum As Object = -1

        For a As Integer = 0 To 30
            If Namae = M_設定.Stuff(a) Then
                TantouNum = a
                Exit For
            End If
        Next
        Debug.Print(Namae + " " + Str(TantouNum))

        Return TantouNum
    End Function


    ''' <summary>
    ''' On Enter, stores the numeric value of 按分 in My.Settings.Anbun and saves it, so the assistant
    ''' percentage persists across runs.
    ''' </summary>
    Private Sub 按分_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar = vbCr Then
            My.Settings.Anbun = Val(按分.Text)
            My.Settings.Save()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox1_Click_1(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' The button is disabled during printing so it cannot start a second run. The background
    ''' colour is saved before the print routines run and restored afterwards.
    ''' </summary>
    Private Sub 印刷_Click(sender As Object, e As EventArgs) Handles 売上印刷.Click

        売上印刷.Enabled = False
        会計_backcolor = Me.BackColor

        集計印刷改()
        印刷用集計表示()

        売上印刷.Enabled = True

        ' Puts the form back in its normal view after printing. It shows the grid and panel, hides
        ' the picture box, enables and shows the form, restores the colour, refreshes the sales
        ' view, hides Cover and restores Top from M_設定.Me_Top.
        DGV.Visible = True
        Panel1.Visible = True
        PictureBox1.Visible = False
        Me.Enabled = True
        Me.Visible = True
        Me.BackColor = 会計_backcolor
        売上表示_Click(Nothing, Nothing)

        Cover.Hide()
        Me.Top = M_設定.Me_Top

    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage


        ' Draws a capture of the whole form scaled into the page margins. HasMorePages is left
        ' false, so each print job is one page.
        e.Graphics.DrawImage(CaptureControl(Me), e.MarginBounds)
    End Sub
End Class
