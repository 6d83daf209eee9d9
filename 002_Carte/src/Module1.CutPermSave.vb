' Saves a customer's cut and perm records to SQL Server and writes or deletes colour photo files
' named after the customer number. Both save routines keep trying to open their connection until
' it opens. Each then makes sure a row exists for the customer number by counting and, if needed,
' inserting. It then updates that row with form values that AddSqlTextParam binds as parameters.
' Photo files are named "<number Mod 100>-<slot>" inside a per-kind directory. After a cut save
' that does not throw, the cut labels and images are copied from Dataカット to Inpカット.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Web

Partial Module Module1

    ''' <summary>
    ''' Writes inpカラー's six pictures PB11–PB16 to ClrJpgDir, one file per slot. Each slot's failure
    ''' is swallowed, for example when a box has no image, so the other slots are still written.
    ''' Unlike SavedataColPic, it does not delete earlier files for a slot first.
    ''' </summary>
    Sub SaveInpClrPB()
        Dim PicFilename As String = ""

        For II As Integer = 11 To 16
            PicFilename = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & II.ToString & ".*"
            Select Case Val(II)
                Case 11
                    Try
                        ' Customer number text "1234" gives Val 1234, and Mod 100 gives 34. Str
                        ' returns " 34" with a sign space, which Trim removes, so slot 11 writes
                        ' "34-11.jpg". Customer 34 yields the same name. The ".jpg" extension
                        ' alone does not pick the encoder; Image.Save(String) writes in the
                        ' image's own format.
                        inpカラー.PB11.Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & II.ToString & ".jpg")
                    Catch ex As Exception
                    End Try
                Case 12
                    Try
                        inpカラー.PB12.Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & II.ToString & ".jpg")
                    Catch ex As Exception
                    End Try
                Case 13
                    Try
                        inpカラー.PB13.Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & II.ToString & ".jpg")
                    Catch ex As Exception
                    End Try
                Case 14
                    Try
                        inpカラー.PB14.Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & II.ToString & ".jpg")
                    Catch ex As Exception
                    End Try
                Case 15
                    Try
                        inpカラー.PB15.Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & II.ToString & ".jpg")
                    Catch ex As Exception
                    End Try
                Case 16
                    Try
                        inpカラー.PB16.Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & II.ToString & ".jpg")
                    Catch ex As Exception
                    End Try
            End Select

        Next
    End Sub
    ''' <summary>
    ''' Saves one Dataカラー picture for slot PBnum "11" to "16", where 11 maps to PB1(1) and so on up
    ''' to 16 to PB6(1). Every file "34-11.*" for the slot is deleted first, so an older file with
    ''' another extension does not remain beside the new .jpg. Any other PBnum deletes files and
    ''' saves nothing. The Save calls are not wrapped, so a missing image or a write error reaches
    ''' the caller after the old files are already gone.
    ''' </summary>
    Sub SavedataColPic(ByVal PBnum As String)
        Dim PicFilename As String = ""
        PicFilename = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".*"

        DelColPB(PicFilename)

        Select Case Val(PBnum)
            Case 11
                Dataカラー.PB1(1).Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
            Case 12
                Dataカラー.PB2(1).Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
            Case 13
                Dataカラー.PB3(1).Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
            Case 14
                Dataカラー.PB4(1).Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
            Case 15
                Dataカラー.PB5(1).Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
            Case 16
                Dataカラー.PB6(1).Image.Save(ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & PBnum & ".jpg")
        End Select
    End Sub

    ''' <summary>
    ''' Deletes the files in Carte.CutJpgDir that match a wildcard such as "34-11.*". Any error,
    ''' such as a missing directory or a locked file, ends the loop silently, so files after the
    ''' failing one remain.
    ''' </summary>
    Sub DelCutPB(ByVal PicFilename As String)

        Try
            For Each pfs As String In Directory.GetFiles(Carte.CutJpgDir, PicFilename)
                File.Delete(pfs)
            Next pfs
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Same as DelCutPB, but for Carte.PrmJpgDir.
    ''' </summary>
    Sub DelPrmPB(ByVal PicFilename As String)

        Try
            For Each pfs As String In Directory.GetFiles(Carte.PrmJpgDir, PicFilename)
                File.Delete(pfs)
            Next pfs
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Same as DelCutPB, but for Carte.ClrJpgDir; SavedataColPic calls it before saving.
    ''' </summary>
    Sub DelColPB(ByVal PicFilename As String)

        Try
            For Each pfs As String In Directory.GetFiles(Carte.ClrJpgDir, PicFilename)
                File.Delete(pfs)
            Next pfs
        Catch ex As Exception
        End Try

    End Sub

    Private Function AddSqlTextParam(ByVal cmd As SqlClient.SqlCommand, ByVal value As String) As String
        Dim name As String = "@p" & cmd.Parameters.Count.ToString
        cmd.Parameters.AddWithValue(name, value)
        Return name
    End Function

    ''' <summary>
    ''' Writes five cut slots into one T_CUT row on the CUT connection. On success it mirrors the
    ''' cut labels and pictures into Inpカット.
    ''' </summary>
    Sub カットデータ保存()

        Dim SQL_connection As New SqlClient.SqlConnection
        Dim SQL_cmd As New SqlClient.SqlCommand
        Dim str_serch As String

        ''カット
        SQL_connection.ConnectionString = Carte.SQL_FN_Dir & "CUT" & Carte.SQL_FN_Ext

        ' There is no attempt limit, so the method does not return while Open keeps failing. Each
        ' failure shows the message, runs ChkErrMess and ChkSql, and pumps DoEvents so the UI
        ' keeps responding between attempts.
        While True
            Try
                SQL_connection.Open()
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)

                ChkSql()

                My.Application.DoEvents()
                Continue While
            End Try
            Exit While
        End While

        ' Reached only after Open succeeds.
        Carte.Server_Retry = 1

        SQL_cmd.Connection = SQL_connection
        Try
            ' The customer number passes through Val, so only a number reaches the SQL text. Errors
            ' from this query and from the UPDATE are not caught and propagate after the connection
            ' is closed.
            SQL_cmd.CommandText = "SELECT COUNT(*) FROM T_CUT where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""

            Dim iCount As Integer
            ' ExecuteScalar returns an Object, which is converted implicitly to Integer.
            iCount = SQL_cmd.ExecuteScalar()

            ' A zero count inserts a bare row so that the UPDATE below has a row to change. An
            ' INSERT failure is ignored; if the row still does not exist, the UPDATE affects
            ' nothing.
            If iCount <> 0 Then
            Else
                SQL_cmd.CommandText = "INSERT INTO T_CUT (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"

                Try
                    SQL_cmd.ExecuteScalar()
                Catch ex As Exception
                End Try
            End If

            str_serch = ""
            ' Each slot adds six columns suffixed with its number, for 30 parameters in all. Slot
            ' 1 produces "日付1=@p0, 担当1=@p1, … メモ1=@p5, " and slot 5 ends with "メモ5=@p29, ".
            For II As Integer = 1 To 5
                str_serch &= "日付" & Trim(Str(II)) & "=" & AddSqlTextParam(SQL_cmd, Trim(Dataカット.c_date(II).Text)) & ", 担当" & Trim(Str(II)) & "=" & AddSqlTextParam(SQL_cmd, Trim(Dataカット.主担当(II).Text)) & ", スタイル" & Trim(Str(II)) & "=" & AddSqlTextParam(SQL_cmd, Trim(Dataカット.style(II).Text)) & ", 項目" & Trim(Str(II)) & "=" & AddSqlTextParam(SQL_cmd, Trim(Dataカット.項目(II).Text)) & ", 金額" & Trim(Str(II)) & "=" & AddSqlTextParam(SQL_cmd, Trim(Dataカット.kingaku(II).Text)) & ", メモ" & Trim(Str(II)) & "=" & AddSqlTextParam(SQL_cmd, Trim(Dataカット.memo(II).Text)) & ", "
            Next
            ' Removes only the comma of the final ", " and keeps its space. "メモ5=@p29, " becomes
            ' "メモ5=@p29 ", so the "where" appended next is separated by that space.
            str_serch = str_serch.Remove(str_serch.Length - 2, 1)

            SQL_cmd.CommandText = "UPDATE T_CUT SET " & str_serch & "where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""
            SQL_cmd.ExecuteScalar()

        Finally
            SQL_connection.Close()
            SQL_connection.Dispose()
        End Try

        ' Runs only when the save did not throw. The same Image objects are assigned, so both
        ' forms refer to one instance per slot.
        Inpカット.LB11.Text = Dataカット.LB11.Text
        Inpカット.LB12.Text = Dataカット.LB12.Text
        Inpカット.LB13.Text = Dataカット.LB13.Text
        Inpカット.LB14.Text = Dataカット.LB14.Text
        Inpカット.LB15.Text = Dataカット.LB15.Text
        Inpカット.LB16.Text = Dataカット.LB16.Text

        Inpカット.PB11.Image = Dataカット.PB11.Image
        Inpカット.PB12.Image = Dataカット.PB12.Image
        Inpカット.PB13.Image = Dataカット.PB13.Image
        Inpカット.PB14.Image = Dataカット.PB14.Image
        Inpカット.PB15.Image = Dataカット.PB15.Image
        Inpカット.PB16.Image = Dataカット.PB16.Image

    End Sub

    ''' <summary>
    ''' Writes six perm slots, each into its own table T_PERM1 to T_PERM6, on the PERM connection,
    ''' using the same open-retry loop as the cut save. Each table gets its own count, insert and
    ''' UPDATE. A failed UPDATE is swallowed so the remaining tables are still written. Errors from
    ''' COUNT, and overflow from the numeric fields, escape after the connection is closed.
    ''' </summary>
    Sub パーマデータ保存()

        Dim SQL_connection As New SqlClient.SqlConnection
        Dim SQL_cmd As New SqlClient.SqlCommand

        Dim str_serch As String        ''パーマ
        SQL_connection.ConnectionString = Carte.SQL_FN_Dir & "PERM" & Carte.SQL_FN_Ext

        While True
            Try
                SQL_connection.Open()
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)

                ChkSql()

                My.Application.DoEvents()
                Continue While
            End Try
            Exit While
        End While

        Carte.Server_Retry = 1
        SQL_cmd.Connection = SQL_connection
        Try

            str_serch = ""
            Dim tmp As String = ""
            Dim iii As Integer = 0
            For II As Integer = 1 To 6
                ' The count for each table is keyed by the Val-converted customer number, as in
                ' the cut save.
                SQL_cmd.CommandText = "SELECT COUNT(*) FROM T_PERM" & Trim(Str(II)) & " where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""

                Dim iCount As Integer
                iCount = SQL_cmd.ExecuteScalar()
                If iCount <> 0 Then
                Else
                    SQL_cmd.CommandText = "INSERT INTO T_PERM" & Trim(Str(II)) & " (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"

                    Try
                        SQL_cmd.ExecuteScalar()
                    Catch ex As Exception
                    End Try
                End If

                ' Clearing restarts numbering at @p0, so each table's UPDATE carries only its own
                ' 28 parameters, @p0 to @p27.
                SQL_cmd.Parameters.Clear()
                str_serch = "日付=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.P日付(II).Text)) & ","
                str_serch &= " 担当=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.主担当(II).Text)) & ","
                str_serch &= " スタイル=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.スタイル(II).Text)) & ","
                str_serch &= " 技術=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.技術(II).Text)) & ","

                ' The Integer iii passes to TryParse through a temporary Double that is copied
                ' back. On success, CInt rounds halves to even: "1500.6" gives 1501 and "2.5"
                ' gives 2. Empty or non-numeric text gives 0. A value outside the Integer range
                ' raises an OverflowException, which no Catch here handles.
                tmp = Dataパーマ.S金額(II).Text
                If Double.TryParse(tmp, iii) Then
                    tmp = Double.Parse(tmp)
                    iii = CInt(tmp)
                Else
                    iii = 0
                End If
                ' The literal is built from an Integer, so only digits and an optional minus sign
                ' enter the SQL text. The two amounts are written as N'…', while the 薬液量 fields
                ' below use plain '…'.
                str_serch &= " S金額=N'" & iii.ToString & "',"

                tmp = Dataパーマ.G金額(II).Text
                If Double.TryParse(tmp, iii) Then
                    tmp = Double.Parse(tmp)
                    iii = CInt(tmp)
                Else
                    iii = 0
                End If
                str_serch &= " G金額=N'" & iii.ToString & "',"

                str_serch &= " 薬液1=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.薬液1(II).Text)) & ","
                str_serch &= " 薬液2=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.薬液2(II).Text)) & ","
                str_serch &= " 薬液3=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.薬液3(II).Text)) & ","
                str_serch &= " 薬液4=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.薬液4(II).Text)) & ","
                str_serch &= " 薬液5=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.薬液5(II).Text)) & ","
                str_serch &= " 薬液6=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.薬液6(II).Text)) & ","
                str_serch &= " 薬液7=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.薬液7(II).Text)) & ","
                str_serch &= " 薬液8=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.薬液8(II).Text)) & ","

                ' The eight 薬液量 fields use the same rounding, with the same 0 fallback and the
                ' same overflow behaviour as the amounts.
                tmp = Dataパーマ.薬液量1(II).Text
                If Double.TryParse(tmp, iii) Then
                    tmp = Double.Parse(tmp)
                    iii = CInt(tmp)
                Else
                    iii = 0
                End If
                str_serch &= " 薬液量1='" & iii.ToString & "',"

                tmp = Dataパーマ.薬液量2(II).Text
                If Double.TryParse(tmp, iii) Then
                    tmp = Double.Parse(tmp)
                    iii = CInt(tmp)
                Else
                    iii = 0
                End If
                str_serch &= " 薬液量2='" & iii.ToString & "',"

                tmp = Dataパーマ.薬液量3(II).Text
                If Double.TryParse(tmp, iii) Then
                    tmp = Double.Parse(tmp)
                    iii = CInt(tmp)
                Else
                    iii = 0
                End If
                str_serch &= " 薬液量3='" & iii.ToString & "',"

                tmp = Dataパーマ.薬液量4(II).Text
                If Double.TryParse(tmp, iii) Then
                    tmp = Double.Parse(tmp)
                    iii = CInt(tmp)
                Else
                    iii = 0
                End If
                str_serch &= " 薬液量4='" & iii.ToString & "',"

                tmp = Dataパーマ.薬液量5(II).Text
                If Double.TryParse(tmp, iii) Then
                    tmp = Double.Parse(tmp)
                    iii = CInt(tmp)
                Else
                    iii = 0
                End If
                str_serch &= " 薬液量5='" & iii.ToString & "',"

                tmp = Dataパーマ.薬液量6(II).Text
                If Double.TryParse(tmp, iii) Then
                    tmp = Double.Parse(tmp)
                    iii = CInt(tmp)
                Else
                    iii = 0
                End If
                str_serch &= " 薬液量6='" & iii.ToString & "',"

                tmp = Dataパーマ.薬液量7(II).Text
                If Double.TryParse(tmp, iii) Then
                    tmp = Double.Parse(tmp)
                    iii = CInt(tmp)
                Else
                    iii = 0
                End If
                str_serch &= " 薬液量7='" & iii.ToString & "',"

                tmp = Dataパーマ.薬液量8(II).Text
                If Double.TryParse(tmp, iii) Then
                    tmp = Double.Parse(tmp)
                    iii = CInt(tmp)
                Else
                    iii = 0
                End If
                str_serch &= " 薬液量8='" & iii.ToString & "',"


                str_serch &= " パート1=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.パート1(II).Text)) & ","
                str_serch &= " パート2=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.パート2(II).Text)) & ","
                str_serch &= " パート3=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.パート3(II).Text)) & ","
                str_serch &= " パート4=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.パート4(II).Text)) & ","
                str_serch &= " パート5=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.パート5(II).Text)) & ","
                str_serch &= " パート6=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.パート6(II).Text)) & ","
                str_serch &= " 施術1=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.施術1(II).Text)) & ","
                str_serch &= " 施術2=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.施術2(II).Text)) & ","
                str_serch &= " 施術3=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.施術3(II).Text)) & ","
                str_serch &= " 施術4=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.施術4(II).Text)) & ","
                str_serch &= " 施術5=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.施術5(II).Text)) & ","
                str_serch &= " 施術6=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.施術6(II).Text)) & ","
                str_serch &= " タイム=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.タイム(II).Text)) & ","
                str_serch &= " S項目=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.S項目(II).Text)) & ","
                str_serch &= " G項目=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.G項目(II).Text)) & ","
                ' The last field gets no comma, so unlike the cut save nothing needs trimming
                ' before "where".
                str_serch &= " メモ=" & AddSqlTextParam(SQL_cmd, Trim(Dataパーマ.メモ(II).Text))

                SQL_cmd.CommandText = "UPDATE T_PERM" & Trim(Str(II)) & " set " & str_serch & " where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""

                ' A failure here skips only this table; the loop continues with the next one.
                Try
                    SQL_cmd.ExecuteScalar()
                Catch ex As Exception
                End Try

                ' Cleared so the next table's SET clause starts empty rather than appending to
                ' this one.
                str_serch = ""

            Next

        Finally
            SQL_connection.Close()
            SQL_connection.Dispose()
        End Try

    End Sub

End Module
