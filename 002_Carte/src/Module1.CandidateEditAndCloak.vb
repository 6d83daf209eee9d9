' Keeps two SQL Server databases in step with the salon's input forms and shows a customer's image
' slots. The "Candidates" and "Cloak" connection strings are both built from SQL_FN_Dir, the
' database name and SQL_FN_Ext. 収支候補保存 adds a new receipt-name candidate, and 候補修正 rewrites an
' existing candidate row in the table named by frm候補.Obj, using 退避候補 as the row's old key. 画像データ表示
' loads ten numbered image files for the current Data顧客.No into DataJpg. クロークデータ表示 and クロークデータ保存
' read and write the six cloak fields for that same customer number, and share the flag クローク表示中.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo

Partial Module Module1
    Public Sub 収支候補保存(ByVal 領収名 As String,
                      ByVal 増減 As String,
                      ByVal 金額 As Integer)
        ' An empty name returns at once, so nothing is queried and frm候補 stays visible.
        If Len(領収名) = 0 Then
            Exit Sub
        End If

        Using Sql As New SqlConnection

            Using cmd As New SqlCommand

                Sql.ConnectionString = SQL_FN_Dir & "Candidates" & SQL_FN_Ext
                cmd.Connection = Sql
                Try
                    Sql.Open()

                Catch ex As Exception
                    ' A failed Open shows the message, passes it to ChkErrMess and returns; frm候補
                    ' is not hidden on this path.
                    If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                    Else

                    End If
                    Call Message_Show(ex.Message)
                    Call ChkErrMess(ex.Message)
                    Exit Sub
                End Try
                ' The wildcards on both sides make any partial match count as a duplicate. For
                ' example, an existing "交通費代" gives cnt 1 for the input "交通費", so no row is
                ' inserted.
                cmd.CommandText = "SELECT COUNT(*) FROM 領収名 where 領収名 LIKE N'%' + @領収名 + N'%'"
                cmd.Parameters.AddWithValue("@領収名", 領収名)
                Dim cnt As Integer = cmd.ExecuteScalar()

                If (cnt <> 0) Then
                Else
                    Dim str2 As String = " (領収名,増減,金額) values (@領収名 , @増減 , @金額)"
                    cmd.CommandText = "INSERT INTO 領収名" & str2
                    cmd.Parameters.AddWithValue("@増減", If(増減, ""))
                    ' Str pads positive numbers with a leading space, so Trim turns 1500 into
                    ' "1500" before it is stored as text.
                    cmd.Parameters.AddWithValue("@金額", Trim(Str(金額)))
                    cmd.ExecuteScalar()
                End If


            End Using
        End Using
        ' This runs whether or not a row was inserted, so a duplicate name also closes the
        ' candidate form.
        My.Application.DoEvents()
        frm候補.Hide()
    End Sub
    Public Sub 候補修正(FrmName As Object)


        ' 候補修正（領収データ)
        Dim Sql As New System.Data.SqlClient.SqlConnection() ' Sql Connectionオブジェクト
        Dim cmd As New System.Data.SqlClient.SqlCommand()    ' Sql Commandオブジェクト
        Sql.ConnectionString = (SQL_FN_Dir & "Candidates" & SQL_FN_Ext)
        Dim tn As String

        ' Retries Open with no limit, showing the error and calling ChkSql each time, so the
        ' caller blocks until the connection succeeds.
        Do
            Try
                Sql.Open()
                Exit Do
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                End If
                Call Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)
                Call ChkSql()
                My.Application.DoEvents()
            End Try
        Loop
        cmd.Connection = Sql
        tn = frm候補.Obj.Text
        ' A trailing digit from 1 to 9 is stripped from the table name, so "領収名3" becomes "領収名". A
        ' trailing "0" or a non-digit gives Val 0, and the text is used unchanged.
        If Val(tn.Substring(Len(tn) - 1)) = 0 Then
        Else
            tn = tn.Substring(0, Len(tn) - 1)
        End If

        Dim 金額 As String = ""
        Select Case FrmName.ToString
            Case "inpカット"
                金額 = Trim(Str(Val(Inpカット.会計金額.Text)))
            Case "inpパーマ"
                金額 = Trim(Str(Val(inpパーマ.会計金額.Text)))
            Case "inpカラー"
                金額 = Trim(Str(Val(inpカラー.会計金額.Text)))
            Case "inp支出"
                金額 = Trim(Str(Val(Inp支出.修正金額.Text)))
        End Select
        ' Every update in this method finds its row through @退避候補, the candidate's previous value.
        ' The 候補 column itself is changed last, so the amount and item updates still match the old
        ' value.
        cmd.CommandText = "UPDATE " & tn & " SET 金額= @金額 WHERE 候補 = @退避候補"
        cmd.Parameters.AddWithValue("@金額", 金額)
        cmd.Parameters.AddWithValue("@退避候補", If(退避候補, ""))
        Try
            ' When the call comes from frm候補 only the candidate text is renamed, so the amount
            ' update is skipped.
            If FrmName.ToString <> "frm候補" Then cmd.ExecuteScalar()
        Catch ex As Exception
            ' A failure in the amount or item update closes the connection and returns, leaving
            ' the form fields and toolbar as they were.
            MsgBox(ex.Message)
            Call ChkErrMess(ex.Message)
            Sql.Close()
            Exit Sub
        End Try

        Dim 増減 As String = ""
        Select Case FrmName.ToString
            Case "inpカット"
                増減 = Inpカット.項目.Text
            Case "inpパーマ"
                増減 = inpパーマ.項目.Text
            Case "inpカラー"
                増減 = inpカラー.項目.Text
            Case "inp支出"
                増減 = Inp支出.増減修正.Text
        End Select
        Dim mg As String = ""
        ' mg picks the column that holds the item text. It is "項目" for the three service forms and
        ' "増減" for inp支出, and it stays empty for frm候補, which skips this update.
        Select Case FrmName.ToString
            Case "inpカット"
                mg = "項目"
            Case "inpパーマ"
                mg = "項目"
            Case "inpカラー"
                mg = "項目"
            Case "inp支出"
                mg = "増減"
        End Select

        cmd.CommandText = "UPDATE " & tn & " SET " & mg & " = @増減 WHERE 候補 = @退避候補"
        ' The same command is reused, so @金額 and @退避候補 stay attached from the first update and
        ' only @増減 is added.
        cmd.Parameters.AddWithValue("@増減", If(増減, ""))
        Try
            If mg <> "" Then cmd.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
            Call ChkErrMess(ex.Message)
            Sql.Close()
            Exit Sub
        End Try

        Dim 候補 As String = ""
        Select Case FrmName.ToString
            Case "inpカット"
                候補 = Inpカット.候補.Text
            Case "inpパーマ"
                候補 = inpパーマ.候補.Text
            Case "inpカラー"
                候補 = inpカラー.候補.Text
            Case "inp支出"
                候補 = Inp支出.候補.Text
            Case "frm候補"
                候補 = frm候補.候補.Text
        End Select

        ' This rename runs for all five callers, including frm候補, and it must come after the other
        ' updates because it changes the value their WHERE clauses use.
        cmd.CommandText = "UPDATE " & tn & " SET 候補 = @候補 WHERE 候補 = @退避候補"
        cmd.Parameters.AddWithValue("@候補", If(候補, ""))
        Try
            cmd.ExecuteScalar()
        Catch ex As Exception

            ' Unlike the earlier updates, a failure here does not return, so the cleanup and
            ' screen reset below still run.
            MsgBox(ex.Message)
            Call ChkErrMess(ex.Message)
        End Try
        cmd.Dispose()
        Sql.Close()
        Sql.Dispose()
        ' Input boxes are emptied only for the service forms and frm候補; inp支出 keeps its fields.
        Select Case FrmName.ToString
            Case "inpカット"
                Inpカット.候補.Text = ""
                Inpカット.項目.Text = ""
                Inpカット.会計金額.Text = ""
            Case "inpパーマ"
                inpパーマ.候補.Text = ""
                inpパーマ.項目.Text = ""
                inpパーマ.会計金額.Text = ""
            Case "inpカラー"
                inpカラー.候補.Text = ""
                inpカラー.項目.Text = ""
                inpカラー.会計金額.Text = ""
            Case "inp支出"
            Case "frm候補"
                frm候補.候補.Text = ""
        End Select

        Select Case FrmName.ToString
            Case "inpカット"
                ' Each grid gets back the height fixed for its form; frm候補 keeps its current grid
                ' height.
                Inpカット.DGV.Height = 591
            Case "inpパーマ"
                inpパーマ.DGV.Height = 811
            Case "inpカラー"
                inpカラー.DGV.Height = 811
            Case "inp支出"
                Inp支出.DGV.Height = 465
            Case "frm候補"
        End Select

        ' Puts each toolbar back into browse mode, with delete and edit shown and save and cancel
        ' hidden. inp支出 uses its own labels, ToolStripLabel44 and ToolStripLabel33.
        Select Case FrmName.ToString
            Case "inpカット"
                Inpカット.DGV削除.Visible = True
                Inpカット.ToolStripLabel5.Visible = True
                Inpカット.DGV編集.Text = "編集"
                Inpカット.DGV編集.Visible = True
                Inpカット.ToolStripLabel4.Visible = True
                Inpカット.DGV保存.Visible = False
                Inpカット.ToolStripLabel3.Visible = False
                Inpカット.DGV中止.Visible = False
            Case "inpパーマ"
                inpパーマ.DGV削除.Visible = True
                inpパーマ.ToolStripLabel5.Visible = True
                inpパーマ.DGV編集.Text = "編集"
                inpパーマ.DGV編集.Visible = True
                inpパーマ.ToolStripLabel4.Visible = True
                inpパーマ.DGV保存.Visible = False
                inpパーマ.ToolStripLabel3.Visible = False
                inpパーマ.DGV中止.Visible = False
            Case "inpカラー"
                inpカラー.DGV削除.Visible = True
                inpカラー.ToolStripLabel5.Visible = True
                inpカラー.DGV編集.Text = "編集"
                inpカラー.DGV編集.Visible = True
                inpカラー.ToolStripLabel4.Visible = True
                inpカラー.DGV保存.Visible = False
                inpカラー.ToolStripLabel3.Visible = False
                inpカラー.DGV中止.Visible = False
            Case "inp支出"
                Inp支出.DGV削除.Visible = True
                Inp支出.ToolStripLabel5.Visible = True
                Inp支出.DGV編集.Text = "編集"
                Inp支出.DGV編集.Visible = True
                Inp支出.ToolStripLabel44.Visible = True
                Inp支出.DGV保存.Visible = False
                Inp支出.ToolStripLabel33.Visible = False
                Inp支出.DGV中止.Visible = False
            Case "frm候補"
                frm候補.DGV削除.Visible = True
                frm候補.ToolStripLabel5.Visible = True
                frm候補.DGV編集.Text = "編集"
                frm候補.DGV編集.Visible = True
                frm候補.ToolStripLabel4.Visible = True
                frm候補.DGV保存.Visible = False
                frm候補.ToolStripLabel3.Visible = False
                frm候補.DGV中止.Visible = False

        End Select
    End Sub

    Public Sub 画像データクリア()
        Dim i As Integer
        ' Each slot from 1 to 10 is reset on its own, and exceptions are ignored so that one
        ' failing index does not stop the rest.
        For i = 1 To 10
            Try
                DataJpg.PB(i).ImageLocation = Nothing
            Catch ex As Exception
            End Try
        Next
    End Sub

    Public Sub 画像データ表示()
        CreateJpgDir()
        Dim FN As String = ""

        画像データクリア()
        For i = 1 To 10
            ' File names use the customer number modulo 100. For example, No "1234" gives
            ' "34-1.jpg" through "34-10.jpg", so numbers 34, 134 and 1234 share the same files. A
            ' non-numeric No gives "0-…".
            FN = JpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(i)) & ".jpg"
            Try
                DataJpg.PB(i).Image = CreateImage(FN)
            Catch ex As Exception
                ' An image that cannot be loaded leaves its slot empty, but the label below still
                ' shows the expected path.
                DataJpg.PB(i).Image = Nothing
            End Try
            DataJpg.LB(i).Text = FN
        Next

    End Sub

    ' True while クロークデータ表示 fills the boxes, whose TextChanged must not save then.
    Dim クローク表示中 As Boolean
    Public Sub クロークデータ表示()
        Dim Sql As New SqlConnection
        Dim cmd As New SqlCommand

        Sql.ConnectionString = SQL_FN_Dir & "Cloak" & SQL_FN_Ext

        Do
            Try
                Sql.Open()
                Exit Do
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
                End If
                Call Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)
                Call ChkSql()
                My.Application.DoEvents()
            End Try
        Loop
        cmd.Connection = Sql

        ' The customer's row is created if none exists, so the reads below and the later save
        ' always target a row for this number. An insert failure is ignored.
        cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 番号= " & Str(Val(Data顧客.No.Text)) & ""
        Dim ccnt As Integer = cmd.ExecuteScalar()
        If (ccnt <> 0) Then

        Else
            cmd.CommandText = "INSERT INTO Tbl1 (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
            Try

                cmd.ExecuteScalar()
            Catch ex As Exception
            End Try
        End If

        クローク表示中 = True
        cmd.CommandText = "SELECT 荷物1 FROM Tbl1 where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            ' Each field is read with its own query, and any exception leaves that box empty
            ' instead of stopping the load.
            Dataタイマー.荷物1.Text = cmd.ExecuteScalar()
        Catch ex As Exception
            Dataタイマー.荷物1.Text = ""
        End Try

        cmd.CommandText = "SELECT 荷物2 FROM Tbl1 where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataタイマー.荷物2.Text = cmd.ExecuteScalar()
        Catch ex As Exception
            Dataタイマー.荷物2.Text = ""
        End Try

        cmd.CommandText = "SELECT 服1 FROM Tbl1 where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataタイマー.服1.Text = cmd.ExecuteScalar()
        Catch ex As Exception
            Dataタイマー.服1.Text = ""
        End Try

        cmd.CommandText = "SELECT 服2 FROM Tbl1 where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataタイマー.服2.Text = cmd.ExecuteScalar()
        Catch ex As Exception
            Dataタイマー.服2.Text = ""
        End Try

        cmd.CommandText = "SELECT 小物1 FROM Tbl1 where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataタイマー.小物1.Text = cmd.ExecuteScalar()
        Catch ex As Exception
            Dataタイマー.小物1.Text = ""
        End Try

        cmd.CommandText = "SELECT 小物2 FROM Tbl1 where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
        Try
            Dataタイマー.小物2.Text = cmd.ExecuteScalar()
        Catch ex As Exception
            Dataタイマー.小物2.Text = ""
        End Try
        クローク表示中 = False

        Sql.Close()
        Sql.Dispose()
    End Sub
    Public Sub クロークデータ保存()
        ' Skips saving while クロークデータ表示 is filling the boxes, so loading does not write the same
        ' values back.
        If クローク表示中 Then Exit Sub
        Dim Sql As New SqlConnection
        Dim cmd As New SqlCommand

        Sql.ConnectionString = SQL_FN_Dir & "Cloak" & SQL_FN_Ext
        Do
            Try
                Sql.Open()
                Exit Do
            Catch ex As Exception
                Call Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)
                Call ChkSql()
                My.Application.DoEvents()
            End Try
        Loop
        cmd.Connection = Sql

        ' This repeats the create-if-missing step from クロークデータ表示, so saving also works when the
        ' row was never loaded.
        cmd.CommandText = "SELECT COUNT(*) FROM Tbl1 where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""
        Dim ccnt As Integer = cmd.ExecuteScalar()
        If (ccnt <> 0) Then

        Else

            cmd.CommandText = "INSERT INTO tbl1 (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
            Try

                cmd.ExecuteScalar()
            Catch ex As Exception
            End Try
        End If
        Dim str1 As String = ""
        str1 = "荷物1 = @荷物1," _
     & "荷物2 = @荷物2," _
     & "服1 = @服1," _
     & "服2 = @服2," _
     & "小物1 = @小物1," _
     & "小物2 = @小物2"

        ' All six fields are written together from the trimmed box text, so a box left blank
        ' clears its stored value.
        cmd.CommandText = "UPDATE Tbl1 SET " & str1 & " where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""
        cmd.Parameters.AddWithValue("@荷物1", Trim(Dataタイマー.荷物1.Text))
        cmd.Parameters.AddWithValue("@荷物2", Trim(Dataタイマー.荷物2.Text))
        cmd.Parameters.AddWithValue("@服1", Trim(Dataタイマー.服1.Text))
        cmd.Parameters.AddWithValue("@服2", Trim(Dataタイマー.服2.Text))
        cmd.Parameters.AddWithValue("@小物1", Trim(Dataタイマー.小物1.Text))
        cmd.Parameters.AddWithValue("@小物2", Trim(Dataタイマー.小物2.Text))

        cmd.ExecuteScalar()

        Sql.Close()
    End Sub

End Module
