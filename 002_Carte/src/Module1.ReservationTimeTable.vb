' Regenerates a day's reservation time-slot table in its own SQL database, writes a DataSet back
' to that table, and sets a per-user browser FeatureControl registry value for the running
' executable. Gen_RsvTime picks the opening time, closing time and slot length from the 予約表 form
' by weekday, empties T_yoyaku, then inserts one blank row per slot with its time label. DataMess
' serves as a progress display that Gen_RsvTime turns on at the start and hides at the end.
Imports System.Data.SqlClient
Imports Microsoft.Win32

Partial Module Module1

    Public Sub Gen_RsvTime(Nen As String, Tuki As String, Hi As String) '予約 生成'
        DataMess.Timer.Enabled = True

        ' Database name is "Nen\Tuki-Hi", so each day gets its own file under the Reserv folder.
        Dim FN1 As String = Nen & "\" & Tuki & "-" & Hi
        Dim SQLConnection1 As New SqlConnection 'データベースと接続するコネクション'
        Dim SqlCmd1 As New SqlCommand 'データベースで実行するSQL文'
        Dim Zi As Integer
        Dim Fun As Integer
        Dim Byo As Integer
        Dim TextG As String = ""
        Dim j, k, m As Integer
        Dim Retried As Boolean = False
        Dim SpanMin As Double

        SQLConnection1.Close()
        SQLConnection1.ConnectionString = SQL_FN_Dir + "Reserv\" + FN1 + SQL_FN_Ext

alP1:   '再読込'
        Try
            'データベースをオープンする'
            SQLConnection1.Open()
        Catch ex As Exception
            Message_Show(ex.Message)
            ' On "operating system error 5", the Reserv folder is passed to
            ' SendCMD_AddEveryOne_AndFullControl and the open is retried once. Retried stops a
            ' second loop.
            If InStr(ex.Message, "オペレーティング システム エラー 5: ") <> 0 AndAlso Not Retried Then
                Call SendCMD_AddEveryOne_AndFullControl(SQL_FN_Dir + "Reserv\")
                Retried = True
                GoTo alP1
            End If
            ' Any other failure, or a failure after the retry, is reported and the sub exits
            ' without building the table.
            ChkErrMess(ex.Message)
            ChkSql()
            Exit Sub
        End Try

        SqlCmd1.Connection = SQLConnection1

        Dim YY As Integer = 0
        Dim SpanTime As New TimeSpan
        Dim CloseTime As New TimeSpan
        Dim IN_D As Date
        Dim HHH As String

        IN_D = Nen & "/" & Tuki & "/" & Hi
        ' Weekday with Sunday first gives 1–7, which indexes the per-weekday Open/Close/Span
        ' controls.
        YY = Weekday(IN_D, FirstDayOfWeek.Sunday)
        Try
            ' Val turns non-numeric text into 0, and any exception leaves a zero TimeSpan, which
            ' selects the fallback branch below.
            SpanTime = New TimeSpan(Val(予約表.Open_Zi(YY).Text), Val(予約表.Open_Fun(YY).Text), 0)
        Catch ex As Exception
        End Try
        Try
            CloseTime = New TimeSpan(Val(予約表.Close_Zi(YY).Text), Val(予約表.Close_Fun(YY).Text), 0)
        Catch ex As Exception
        End Try
        HHH = ""
        Try
            HHH = SpanTime.ToString
        Catch ex As Exception
        End Try
        TextG = ""
        ' A zero weekday opening time falls back to the general Open, CloseTime and Span controls.
        If HHH = "00:00:00" Then
            Zi = 予約表.CloseTime.Text - 予約表.Open.Text
            Fun = Val(予約表.Open.Text)
            Byo = 0
            Dim bbb As String = ""
            k = Val(予約表.Open.Text)
            HHH = 予約表.Open.Text + ":00"
            SpanMin = Val(予約表.Span.Text)
            m = Zi * 60 / 予約表.Span.Text
        Else
            ' Only whole hours count: opening 9:30 and closing 18:00 give ITIME = 9, so slots
            ' start at 9:00.
            Dim ITIME As Integer = CloseTime.Hours - SpanTime.Hours
            Zi = ITIME
            Fun = ITIME * 60
            Byo = 0
            Dim bbb As String = Fun
            k = Val(SpanTime.Hours)
            SpanMin = Val(予約表.Span_Time(YY).Text)
            ' Slot count is hours×60/span, rounded to Integer: 9 hours with a 30-minute span gives
            ' m = 18.
            m = Zi * 60 / Val(予約表.Span_Time(YY).Text)
        End If

        'コマンドを作成する'
        SqlCmd1.CommandText = "delete from T_yoyaku"
        Try
            'SQL文実行'
            SqlCmd1.ExecuteScalar()
        Catch ex As Exception
            MsgBox(ex.Message)
            ChkErrMess(ex.Message)
        End Try

        Dim WW As Integer = 0
        ' m+1 rows include the closing boundary: k = 9, Zi = 2 and span 30 give m = 4 and rows
        ' 9:00, 9:30, 10:00, 10:30 and 11:00.
        For i As Integer = 1 To m + 1
            'コマンドを作成する'
            WW = k * 60 + SpanMin * (i - 1)
            j = WW \ 60
            Byo = WW Mod 60
            TextG = Trim(Str(Byo))
            ' Minutes are padded to two digits, but hours are not, so labels look like "9:05".
            If Len(TextG) = 1 Then
                TextG = "0" + TextG
            End If
            HHH = Trim(Str(j)) + ":" + TextG
            ' Each row gets ID i with all thirty customer/order pairs NULL. The 時間割 label is set
            ' by the following update.
            SqlCmd1.CommandText = "INSERT INTO [dbo].[T_Yoyaku] ([ID], [時間割], [顧客名1], [オーダー1], [顧客名2], [オーダー2], [顧客名3], [オーダー3], [顧客名4], [オーダー4], [顧客名5], [オーダー5], [顧客名6], [オーダー6], [顧客名7], [オーダー7], [顧客名8], [オーダー8], [顧客名9], [オーダー9], [顧客名10], [オーダー10], [顧客名11], [オーダー11], [顧客名12], [オーダー12], [顧客名13], [オーダー13], [顧客名14], [オーダー14], [顧客名15], [オーダー15], [顧客名16], [オーダー16], [顧客名17], [オーダー17], [顧客名18], [オーダー18], [顧客名19], [オーダー19], [顧客名20], [オーダー20], [顧客名21], [オーダー21], [顧客名22], [オーダー22], [顧客名23], [オーダー23], [顧客名24], [オーダー24], [顧客名25], [オーダー25], [顧客名26], [オーダー26], [顧客名27], [オーダー27], [顧客名28], [オーダー28], [顧客名29], [オーダー29], [顧客名30], [オーダー30]) VALUES (" + i.ToString + ", NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL)"
            Try
                'SQL文実行'
                SqlCmd1.ExecuteScalar()
            Catch ex As Exception
                ' Row errors are shown and the loop continues, so a failed insert leaves a gap.
                MsgBox(ex.Message)
                ChkErrMess(ex.Message)
            End Try
            SqlCmd1.CommandText = "update T_yoyaku set [時間割] = '" + HHH + "' where ID=" + Str(i)
            Try
                'SQL文実行'
                SqlCmd1.ExecuteScalar()
            Catch ex As Exception
                MsgBox(ex.Message)
                ChkErrMess(ex.Message)
            End Try
        Next i

        SQLConnection1.Close()
        SQLConnection1.Dispose()
        SqlCmd1.Dispose()
        DataMess.Timer.Enabled = False
        DataMess.Hide()
        ' Stops the progress timer, hides DataMess and requests cancellation of its background
        ' worker.
        DataMess.BackgroundWorker1.CancelAsync()
    End Sub

    Public Sub DGVtoSQL2(ByVal filename As String)

        Dim db_file As String = SQL_FN_Dir + "Reserv\" + filename + SQL_FN_Ext
        Dim SELECT_sql As String = "SELECT * FROM T_Yoyaku"
        Dim con As SqlConnection = New SqlConnection(db_file)
        Dim cmd As SqlCommand = New SqlCommand(SELECT_sql, con)
        Dim adapter As SqlDataAdapter = New SqlDataAdapter(cmd)
        Dim builder As SqlCommandBuilder = New SqlCommandBuilder(adapter)
        Dim ds As DataSet = New DataSet()
        Try
            ' Pushes any changes in the table named T_Yoyaku in ds back through commands generated
            ' by the SqlCommandBuilder.
            Dim ct As Integer = adapter.Update(ds, "T_Yoyaku")
        Catch ex As Exception
            ' On failure the sub exits before clearing Mess1 or stopping the DataMess timer.
            MsgBox("DGVtoSQL2 : " + ex.Message)
            My.Application.DoEvents()
            Exit Sub
        End Try

        DataMess.Mess1.Text = ""
        DataMess.Timer.Enabled = False
        My.Application.DoEvents()
    End Sub

    Public Sub SetBrowserFratureControlKey(feature As String, appName As String, value As Integer)
        Dim Key_ As RegistryKey
        ' CreateSubKey opens the key if it exists, so repeated calls overwrite the value instead
        ' of failing.
        Key_ = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\Main\FeatureControl\" + feature, RegistryKeyPermissionCheck.ReadWriteSubTree)
        ' The value name is the executable name, stored as a DWORD. A negative value would
        ' overflow CUInt.
        Key_.SetValue(appName, CUInt(value), RegistryValueKind.DWord)
        Key_.Close()
    End Sub

    Public Sub SetBrowserFeatureControl()
        ' Only the file name is taken, because FeatureControl entries are keyed by executable
        ' name, not full path.
        Dim fileName As String = System.IO.Path.GetFileName(System.Diagnostics.Process.GetCurrentProcess().MainModule.FileName)
        ' FeatureControl機能を使用して、実行ファイル名でウェブページのスクリプト実行を許可する
        SetBrowserFratureControlKey("FEATURE_SCRIPTURL_MITIGATION", fileName, 1)
    End Sub

End Module
