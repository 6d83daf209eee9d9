Imports Microsoft.SqlServer
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Deployment.Application
Imports System.Web

Partial Module Module1
    ''' <summary>
    ''' Shows the cut history of the customer in Data顧客.No: five visit slots read column by column
    ''' from T_CUT, then six pictures per slot loaded from CutJpgDir.
    ''' </summary>
    Public Sub カットデータ表示()

        Dataカット.Show()

        Dim cn As New SqlConnection
        Dim com As New SqlCommand

        Try
            cn.ConnectionString = SQL_FN_Dir & "CUT" & SQL_FN_Ext
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        ' RetryCount is shared state, so it is reset on success and the next call starts from
        ' zero. Trace: the first SQL failure makes it 1 and retries; the second makes it 2, calls
        ' SetAppDir and retries; the third makes it 3, resets it and leaves without loading.
        Do
            My.Application.DoEvents()

            Try
                cn.Open()
                RetryCount = 0
                Exit Do
            Catch exp As SqlException
                ' InStr returns a position, so the Or is nonzero when either text appears in the
                ' server message. In that case SendCommand runs cacls to add full access for
                ' EVERYONE on CUT.mdf and CUT_log.ldf in AppDir before the retry.
                If InStr(exp.Message, "オペレーティング システム エラー 5: ") Or InStr(exp.Message, "UNC 共有に配置されています") Then
                    Dim msg As String 'errormsg
                    Dim ret As String
                    msg = SendCommand("C:\>echo y|cacls " & AppDir & "\CUT.mdf /G /E EVERYONE:F")
                    ret = SendCommand("C:\>echo y|cacls " & AppDir & "\CUT_log.ldf /G /E EVERYONE:F")
                End If
                ' Every SQL failure runs ChkSql and shows its message both through Message_Show
                ' and in frmCaution.Mess.
                ChkSql()
                Message_Show(exp.Message)
                frmCaution.Mess.Text = exp.Message
                RetryCount += 1
                If RetryCount = 2 Then
                    SetAppDir()
                    Continue Do
                ElseIf RetryCount >= 3 Then
                    RetryCount = 0
                    Exit Sub
                Else
                    Continue Do
                End If
            Catch ex As Exception
                ' Any other error on Open leaves the loop without an open connection; each read
                ' below then throws, and its Catch blanks that field.
                Message_Show(ex.Message)
                Exit Do
            End Try
        Loop
        Server_Retry = 1
        com.Connection = cn

        ' T_CUT keeps the five visits in numbered columns, so slot i reads 日付i, 担当i, スタイルi, 項目i,
        ' 金額i and メモi. For i = 3 and customer 12, the first query is "SELECT 日付3 FROM T_CUT where
        ' 番号=12".
        For i = 1 To 5
            com.CommandText = "SELECT 日付" & Trim(Str(i)) & " FROM T_CUT where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
            Try

                ' A NULL value cannot become text and throws, so the Catch blanks that box; each
                ' column has its own Try, so the other fields still load.
                Dataカット.c_date(i).Text = com.ExecuteScalar()

            Catch ex As Exception
                Dataカット.c_date(i).Text = ""
            End Try

            com.CommandText = "SELECT 担当" & Trim(Str(i)) & " FROM T_CUT where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
            Try

                Dataカット.主担当(i).Text = com.ExecuteScalar()

            Catch ex As Exception
                Dataカット.主担当(i).Text = ""
            End Try

            com.CommandText = "SELECT スタイル" & Trim(Str(i)) & " FROM T_CUT where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
            Try

                Dataカット.style(i).Text = com.ExecuteScalar()

            Catch ex As Exception
                Dataカット.style(i).Text = ""
            End Try

            com.CommandText = "SELECT 項目" & Trim(Str(i)) & " FROM T_CUT where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
            Try

                Dataカット.項目(i).Text = com.ExecuteScalar()

            Catch ex As Exception
                Dataカット.項目(i).Text = ""
            End Try
            com.CommandText = "SELECT 金額" & Trim(Str(i)) & " FROM T_CUT where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
            Try

                Dataカット.kingaku(i).Text = com.ExecuteScalar()

            Catch ex As Exception
                Dataカット.kingaku(i).Text = ""
            End Try
            com.CommandText = "SELECT メモ" & Trim(Str(i)) & " FROM T_CUT where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
            Try

                Dataカット.memo(i).Text = com.ExecuteScalar()

            Catch ex As Exception
                Dataカット.memo(i).Text = ""
            End Try

        Next
        cn.Close()
        cn.Dispose()
        CreateCutJpgDir()
        ' Slots load from 5 down to 1 because every LoadCutimage call clears LB11 to LB16 and only
        ' slot 1 refills them, so ending with slot 1 leaves its file paths in the labels.
        For i = 5 To 1 Step -1
            LoadCutimage(i)
        Next
    End Sub
    ''' <summary>
    ''' Reloads the six pictures of slot i (1 to 5) from CutJpgDir; any other i only clears the
    ''' labels.
    ''' </summary>
    Public Sub LoadCutimage(i As Integer)
        Dim j As Integer

        CreateCutJpgDir()
        ' The slot's boxes are emptied first, so a picture whose file is missing does not stay on
        ' screen from the previous customer.
        Select Case i
            Case 1
                For j = 1 To 6
                    Dataカット.PB1(j).Image = Nothing
                Next
            Case 2
                For j = 1 To 6
                    Dataカット.PB2(j).Image = Nothing
                Next
            Case 3
                For j = 1 To 6
                    Dataカット.PB3(j).Image = Nothing
                Next
            Case 4
                For j = 1 To 6
                    Dataカット.PB4(j).Image = Nothing
                Next
            Case 5
                For j = 1 To 6
                    Dataカット.PB5(j).Image = Nothing
                Next
        End Select
        ' The labels are cleared for every slot, not just slot 1.
        Try
            Dataカット.LB11.Text = ""
            Dataカット.LB12.Text = ""
            Dataカット.LB13.Text = ""
            Dataカット.LB14.Text = ""
            Dataカット.LB15.Text = ""
            Dataカット.LB16.Text = ""
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

        Select Case i

            Case 1
                For idx = 1 To 6
                    Try
                        Dim fls As String
                        ' A file name is the customer number mod 100, a dash, the slot digit and
                        ' the picture digit: customer 1234, slot 1, picture 3 gives "34-13", so
                        ' customers 34 and 1234 share files.
                        fls = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-1" & Trim(Str(idx)) & ".*"
                        Dim f() As String
                        ' The first matching file is used; when none matches, f(0) throws
                        ' IndexOutOfRangeException, the Catch prints it and the box stays empty.
                        f = Directory.GetFiles(CutJpgDir, fls & ".*")
                        Dataカット.PB1(idx).Image = CreateImage(f(0))
                        Dataカット.PB1(idx).ImageLocation = f(0)
                        ' Only slot 1 writes the file paths to LB11 to LB16, one label per
                        ' picture.
                        Select Case idx
                            Case 1
                                Dataカット.LB11.Text = (f(0).ToString)
                                Exit Select
                            Case 2
                                Dataカット.LB12.Text = (f(0).ToString)
                                Exit Select
                            Case 3
                                Dataカット.LB13.Text = (f(0).ToString)
                                Exit Select
                            Case 4
                                Dataカット.LB14.Text = (f(0).ToString)
                                Exit Select
                            Case 5
                                Dataカット.LB15.Text = (f(0).ToString)
                                Exit Select
                            Case 6
                                Dataカット.LB16.Text = (f(0).ToString)
                                Exit Select
                        End Select
                    Catch exp As Exception
                        Debug.Print(exp.Message)
                    End Try
                Next
            ' Slots 2 to 5 repeat the slot 1 steps with their own PictureBox array but leave the
            ' labels empty.
            Case 2
                For idx = 1 To 6
                    Try
                        Dim fls As String

                        fls = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-2" & Trim(Str(idx)) & ".*"

                        Dim f() As String
                        f = Directory.GetFiles(CutJpgDir, fls & ".*")
                        Dataカット.PB2(idx).Image = CreateImage(f(0))
                        Dataカット.PB2(idx).ImageLocation = f(0)
                    Catch exp As Exception
                        Debug.Print(exp.Message)
                    End Try
                Next
            Case 3
                For idx = 1 To 6
                    Try
                        Dim fls As String

                        fls = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-3" & Trim(Str(idx)) & ".*"

                        Dim f() As String
                        f = Directory.GetFiles(CutJpgDir, fls & ".*")
                        Dataカット.PB3(idx).Image = CreateImage(f(0))
                        Dataカット.PB3(idx).ImageLocation = f(0)
                    Catch exp As Exception
                        Debug.Print(exp.Message)
                    End Try
                Next
            Case 4
                For idx = 1 To 6
                    Try
                        Dim fls As String

                        fls = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-4" & Trim(Str(idx)) & ".*"

                        Dim f() As String
                        f = Directory.GetFiles(CutJpgDir, fls & ".*")
                        Dataカット.PB4(idx).Image = CreateImage(f(0))
                        Dataカット.PB4(idx).ImageLocation = f(0)
                    Catch exp As Exception
                        Debug.Print(exp.Message)
                    End Try
                Next
            Case 5
                For idx = 1 To 6
                    Try
                        Dim fls As String

                        fls = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-5" & Trim(Str(idx)) & ".*"

                        Dim f() As String
                        f = Directory.GetFiles(CutJpgDir, fls & ".*")
                        Dataカット.PB5(idx).Image = CreateImage(f(0))
                        Dataカット.PB5(idx).ImageLocation = f(0)
                    Catch exp As Exception
                        Debug.Print(exp.Message)
                    End Try
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Saves weekday i of the booking screen into SetTime, the table that 営業時間呼出 reads back with
    ''' the same column names and control index.
    ''' </summary>
    Public Sub 予約営業時間保存(i As Integer)

        Dim cn As New SqlConnection
        Dim com As New SqlCommand
        cn.ConnectionString = SQL_FN_Dir & "Reserv\SetWeeklyWorkingHour" & SQL_FN_Ext

        ' Open is retried with no limit; each failure shows the message, runs ChkSql and lets the
        ' UI process events before the next try.
        Do
            Try
                cn.Open()
            Catch ex As Exception
                Message_Show(ex.Message)
                ChkErrMess(ex.Message)
                ChkSql()
                My.Application.DoEvents()

                Continue Do
            End Try
            Exit Do
        Loop
        com.Connection = cn
        Dim rec_num As Integer = 0
        Dim SQLcmd As String = ""
        Try
            ' A row for the weekday is inserted first when none exists, so the UPDATE has a row to
            ' change; a failed INSERT is ignored.
            com.CommandText = "SELECT COUNT(*) FROM SetTime where WeekNum = " & Str(i)
            rec_num = com.ExecuteScalar()
            If rec_num = 0 Then
                ' Str(i) puts a leading space before the number, so weekday 3 is sent as ' 3'.
                com.CommandText = "INSERT INTO setTime (Weeknum) VALUES('" & Str(i) & "')"
                Try
                    com.ExecuteScalar()
                Catch ex As Exception

                End Try
            End If

            ' All eight columns are set in one UPDATE from the weekday's controls; com is new on
            ' each call, so no earlier parameters remain.
            SQLcmd = "Yasumi=@Yasumi,OpenZi=@OpenZi,OpenFun=@OpenFun,CloseZi=@CloseZi,CloseFun=@CloseFun,SaisyuuZi=@SaisyuuZi,SaisyuuFun=@SaisyuuFun,Span=@Span"
            ' The closed-day flag is stored as the text "True" or "False", taken from
            ' Checked.ToString.
            com.Parameters.AddWithValue("@Yasumi", 予約表.Yasumi(i).Checked.ToString())
            com.Parameters.AddWithValue("@OpenZi", 予約表.Open_Zi(i).Text)
            com.Parameters.AddWithValue("@OpenFun", 予約表.Open_Fun(i).Text)
            com.Parameters.AddWithValue("@CloseZi", 予約表.Close_Zi(i).Text)
            com.Parameters.AddWithValue("@CloseFun", 予約表.Close_Fun(i).Text)
            com.Parameters.AddWithValue("@SaisyuuZi", 予約表.SaisyuuUketuke_Zi(i).Text)
            com.Parameters.AddWithValue("@SaisyuuFun", 予約表.SaisyuuUketuke_Fun(i).Text)
            com.Parameters.AddWithValue("@Span", 予約表.Span_Time(i).Text)
            com.CommandText = "UPDATE SetTime SET " & SQLcmd & " where WeekNum= " & Trim(Str(Val(i))) & ""
            com.ExecuteScalar()

        Finally
            ' Finally closes the connection even when a query throws; there is no Catch, so the
            ' exception still reaches the caller.
            cn.Close()
            cn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Clears picture set 1 of the cut screens: the path labels on both Inpカット and Dataカット, the six
    ''' Inpカット boxes, and every file in CutJpgDir named "34-11" to "34-16" for customer 34.
    ''' </summary>
    Public Sub DelCutPic1() 'インプット、顧客の両方を消す
        Dim i As Integer
        Dim fls As String
        Dim ext As String = ""
        Inpカット.LB11.Text = ""
        Inpカット.LB12.Text = ""
        Inpカット.LB13.Text = ""
        Inpカット.LB14.Text = ""
        Inpカット.LB15.Text = ""
        Inpカット.LB16.Text = ""
        Dataカット.LB11.Text = ""
        Dataカット.LB12.Text = ""
        Dataカット.LB13.Text = ""
        Dataカット.LB14.Text = ""
        Dataカット.LB15.Text = ""
        Dataカット.LB16.Text = ""

        Inpカット.PB11.Image = Nothing
        Inpカット.PB12.Image = Nothing
        Inpカット.PB13.Image = Nothing
        Inpカット.PB14.Image = Nothing
        Inpカット.PB15.Image = Nothing
        Inpカット.PB16.Image = Nothing
        ' i runs from 11 to 16, the slot digit 1 followed by the picture digit, matching the names
        ' LoadCutimage reads for slot 1; for customer 1234 and i = 12 the pattern is "34-12.*".
        For i = 11 To 16
            Dim j$ = Trim(Str(i))
            Try
                fls = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & j & ".*"
                Dim f() As String
                ' Every file whose name matches is deleted, whatever its extension; a failure,
                ' including a missing directory, skips only that picture.
                f = Directory.GetFiles(CutJpgDir, fls)
                For Each fl In f
                    System.IO.File.Delete(fl)
                Next
            Catch exp As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' Deletes only the files of slot 5, pictures 51 to 56, for the current customer in CutJpgDir;
    ''' no labels or boxes are cleared.
    ''' </summary>
    Public Sub DelCutPic5() ''顧客の写真消去
        Dim i As Integer
        Dim fls As String
        For i = 51 To 56
            Dim j$ = Trim(Str(i))
            Try
                fls = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & j & ".*"
                Dim f() As String
                f = Directory.GetFiles(CutJpgDir, fls)
                For Each fl In f
                    System.IO.File.Delete(fl)
                Next
            Catch exp As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' Same steps as DelCutPic1 for the perm screens, using PrmJpgDir.
    ''' </summary>
    Public Sub DelPrmPic1() 'インプット、顧客の両方を消す
        Dim i As Integer
        Dim fls As String
        Dim ext As String = ""
        inpパーマ.LB11.Text = ""
        inpパーマ.LB12.Text = ""
        inpパーマ.LB13.Text = ""
        inpパーマ.LB14.Text = ""
        inpパーマ.LB15.Text = ""
        inpパーマ.LB16.Text = ""
        Dataパーマ.LB11.Text = ""
        Dataパーマ.LB12.Text = ""
        Dataパーマ.LB13.Text = ""
        Dataパーマ.LB14.Text = ""
        Dataパーマ.LB15.Text = ""
        Dataパーマ.LB16.Text = ""

        inpパーマ.PB11.Image = Nothing
        inpパーマ.PB12.Image = Nothing
        inpパーマ.PB13.Image = Nothing
        inpパーマ.PB14.Image = Nothing
        inpパーマ.PB15.Image = Nothing
        inpパーマ.PB16.Image = Nothing
        ' Only the first box of each Dataパーマ slot is emptied; all six share one Try, so a failure
        ' on one skips the ones after it.
        Try
            Dataパーマ.PB1(1).Image = Nothing
            Dataパーマ.PB2(1).Image = Nothing
            Dataパーマ.PB3(1).Image = Nothing
            Dataパーマ.PB4(1).Image = Nothing
            Dataパーマ.PB5(1).Image = Nothing
            Dataパーマ.PB6(1).Image = Nothing

        Catch ex As Exception

        End Try

        For i = 11 To 16

            ' j is an Integer parsed back from the trimmed text, so the pattern still reads
            ' "34-11.*" for customer 1234.
            Dim j As Integer = Trim(Str(i))
            Try
                fls = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & j & ".*"
                Dim f() As String
                f = Directory.GetFiles(PrmJpgDir, fls)
                For Each fl In f
                    System.IO.File.Delete(fl)
                Next
            Catch exp As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' Deletes the slot 6 files, pictures 61 to 66, from PrmJpgDir.
    ''' </summary>
    Public Sub DelPrmPic6() '顧客の写真消去
        Dim i As Integer
        Dim fls As String
        For i = 61 To 66
            Dim j As Integer = Trim(Str(i))
            Try
                fls = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & j & ".*"
                Dim f() As String
                f = Directory.GetFiles(PrmJpgDir, fls)
                For Each fl In f
                    System.IO.File.Delete(fl)
                Next
            Catch exp As Exception

            End Try
        Next
    End Sub
    ''' <summary>
    ''' Same steps as DelPrmPic1 for the color screens, deleting from ClrJpgDir.
    ''' </summary>
    Public Sub DelClrPic1() 'インプット、顧客の両方を消す
        Dim i As Integer
        Dim fls As String
        Dim ext As String = ""
        inpカラー.LB11.Text = ""
        inpカラー.LB12.Text = ""
        inpカラー.LB13.Text = ""
        inpカラー.LB14.Text = ""
        inpカラー.LB15.Text = ""
        inpカラー.LB16.Text = ""
        Dataカラー.LB11.Text = ""
        Dataカラー.LB12.Text = ""
        Dataカラー.LB13.Text = ""
        Dataカラー.LB14.Text = ""
        Dataカラー.LB15.Text = ""
        Dataカラー.LB16.Text = ""

        inpカラー.PB11.Image = Nothing
        inpカラー.PB12.Image = Nothing
        inpカラー.PB13.Image = Nothing
        inpカラー.PB14.Image = Nothing
        inpカラー.PB15.Image = Nothing
        inpカラー.PB16.Image = Nothing
        Try
            Dataカラー.PB1(1).Image = Nothing
            Dataカラー.PB2(1).Image = Nothing
            Dataカラー.PB3(1).Image = Nothing
            Dataカラー.PB4(1).Image = Nothing
            Dataカラー.PB5(1).Image = Nothing
            Dataカラー.PB6(1).Image = Nothing

        Catch ex As Exception

        End Try

        For i = 11 To 16

            Dim j As Integer = Trim(Str(i))
            Try
                ' The number and suffix are built in two steps but give the same pattern as the
                ' other delete methods, for example "34-11.*".
                fls = Trim(Str(Val(Data顧客.No.Text) Mod 100))
                fls = fls & "-" & j.ToString & ".*"
                Dim f() As String
                f = Directory.GetFiles(ClrJpgDir, fls)
                For Each fl In f
                    System.IO.File.Delete(fl)
                Next
            Catch exp As Exception

            End Try
        Next
    End Sub

End Module
