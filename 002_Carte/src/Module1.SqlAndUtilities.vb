' Shared helpers for the customer record screens: they bring a customer's phone number into the
' entry form, encrypt and decrypt strings with a password, start or restart a Windows service, and
' fill several DataGridViews from SQL queries. The query helpers build a connection string from
' the module-level SQL_FN_Dir and SQL_FN_Ext around a database name, fill a DataSet table named
' "TEST", and bind that table to a form's grid. When a fill fails they report the error through
' Message_Show or frmCaution and ChkErrMess, then try again in a loop. The rest covers deleting a
' directory tree, capturing a form's screen area into the module-level memoryImage, listing
' COM-port devices through WMI, and collapsing the history panes of two forms.
Option Explicit On
Imports System.Management
Imports System.Environment
Imports System.IO
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Text
Imports System.ServiceProcess

Partial Module Module1

    ''' <summary>
    ''' Brings the customer form up to date with TelNum, so any TextChanged handling on the phone
    ''' box runs for that number.
    ''' </summary>
    Public Sub 電話番号keypress(TelNum As String)
        ' All text boxes are reset to white before the phone box alone is tinted Linen, so only
        ' the active field stands out.
        Call data顧客TextBoxbackcolorToWhite()
        ' Setting TopMost to True and then back to False brings カルテ to the front without leaving
        ' it above other windows.
        data顧客.電話番号.BackColor = Color.Linen
        カルテ.TopMost = True
        カルテ.TopMost = False
        カルテ.Enabled = False
        カルテ.Cursor = Cursors.WaitCursor
        カルテ.Cursor = Cursors.Default
        カルテ.Enabled = True
        ' Cleared first so the number raises TextChanged even when the box already holds it; the
        ' flag is set before Text so it is already True when that assignment raises TextChanged.
        data顧客.電話番号.Text = ""
        TextChangeFlag = True
        data顧客.電話番号.Text = TelNum
    End Sub

#Region ""
    ''' <summary>
    ''' Same password and same text always give the same Base64 output, because the key and IV both
    ''' come from the password alone; DecryptString reverses it only with that same password.
    ''' </summary>
    Public Function EncryptString(ByVal sourceString As String, ByVal password As String) As String
        '暗号化オブジェクトの作成
        Dim avector As New System.Security.Cryptography.RijndaelManaged()
        Dim key() As Byte = Nothing
        Dim iv() As Byte = Nothing
        ' With RijndaelManaged defaults of a 256-bit key and a 128-bit block, this yields a
        ' 32-byte key and a 16-byte IV.
        GenerateKeyFromPassword(password, avector.KeySize, key, avector.BlockSize, iv)
        'パスワードから共有キーと初期化ベクトルを作成
        avector.Key = key
        avector.IV = iv
        '文字列をバイト型配列に変換する
        Dim strBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(sourceString)

        '対称暗号化オブジェクトの作成
        Dim encryptor As System.Security.Cryptography.ICryptoTransform = avector.CreateEncryptor()
        '暗号化されたデータの取得
        Dim encBytes As Byte() = encryptor.TransformFinalBlock(strBytes, 0, strBytes.Length)
        '後始末
        encryptor.Dispose()
        ' Base64でエンコード
        Return System.Convert.ToBase64String(encBytes)
    End Function

    ''' <summary>
    ''' Invalid Base64 input throws from FromBase64String, since that call sits outside any Try, but
    ''' a wrong password or damaged ciphertext returns "" instead of throwing.
    ''' </summary>
    Public Function DecryptString(ByVal sourceString As String, ByVal password As String) As String

        '暗号化オブジェクトの作成
        Dim avector As New System.Security.Cryptography.RijndaelManaged()
        Dim key() As Byte = Nothing
        Dim iv() As Byte = Nothing
        GenerateKeyFromPassword(password, avector.KeySize, key, avector.BlockSize, iv)
        '共有キーと初期化ベクトルを作成
        avector.Key = key
        avector.IV = iv
        ' Key and IV must come from the same GenerateKeyFromPassword call pattern as
        ' EncryptString, or the padding check fails during decryption.
        Dim strBytes As Byte()
        '文字列をバイト型配列に戻す
        strBytes = System.Convert.FromBase64String(sourceString)
        Dim decryptor As System.Security.Cryptography.ICryptoTransform = avector.CreateDecryptor()
        Dim decBytes As Byte() = Nothing
        ' If decryption fails, decBytes stays Nothing.
        Try
            decBytes = decryptor.TransformFinalBlock(strBytes, 0, strBytes.Length)
        Catch ex As Exception

        End Try

        '後始末
        decryptor.Dispose()

        '文字列に変換
        Dim decstr As String
        ' GetString on Nothing throws, and the catch turns that into the empty string returned
        ' below, so callers see "" for any decryption failure.
        Try
            decstr = System.Text.Encoding.UTF8.GetString(decBytes)

        Catch ex As Exception
            decstr = ""
        End Try

        Return decstr
    End Function
    ''' <summary>
    ''' The salt and iteration count are fixed, so the same password derives the same bytes on every
    ''' call, which lets decryption rebuild the encryption key. Sizes arrive in bits and are divided
    ''' by 8 into bytes (256 → 32, 128 → 16). The IV bytes are read after the key bytes from the
    ''' same stream, so the two calls must stay in this order.
    ''' </summary>
    Public Sub GenerateKeyFromPassword(ByVal password As String, ByVal keySize As Integer, ByRef key() As Byte, ByVal blockSize As Integer, ByRef iv() As Byte)
        'salt値（一般の人が推測しにくい値）を用意する
        Dim salt() As Byte = System.Text.Encoding.UTF8.GetBytes("saltは必ず8バイト以上")
        'Rfc2898DeriveBytesオブジェクトの作成
        Dim deriveBytes As _
            New System.Security.Cryptography.Rfc2898DeriveBytes(password, salt)
        '反復処理回数を指定する
        deriveBytes.IterationCount = 1000
        'キーを生成する
        key = deriveBytes.GetBytes(keySize \ 8)
        'IVを生成する
        iv = deriveBytes.GetBytes(blockSize \ 8)
    End Sub

#Region "アップデータ"
    Public Sub ChkSql()
        Try
        Catch ex As Exception
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Returns True when the service is already in any state other than Stopped or StopPending.
    ''' Returns False only when Start fails or the service does not reach Running. No As clause is given, so the result is Object.
    ''' </summary>
    Public Function StartSQL(ByVal myServiceName As String)

        Dim ServStatus As String = ""
        Debug.Print("Service: " & myServiceName)
        Dim myService As New ServiceProcess.ServiceController(myServiceName)
        ' Reading Status here only logs a missing service. The second Try reads Status again, and
        ' that throw lands in the outer Catch.
        Try
            ServStatus = myService.Status.ToString
        Catch ex As Exception
            Debug.Print("Service not found. It is probably not installed. [exception=" & ex.Message & "]")
        End Try
        Try
            ' A StopPending service is started here too. Start on a service that is still stopping
            ' can throw, which lands in the inner Catch and returns False.
            If myService.Status.Equals(ServiceControllerStatus.Stopped) Or myService.Status.Equals(ServiceControllerStatus.StopPending) Then
                Try
                    Debug.Print("Starting the service...")
                    myService.Start()
                    ' A service that does not report Running within 30 seconds (one that stops
                    ' again at once) ends the wait with an error, and False is returned below.
                    myService.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromSeconds(30))
                    Debug.Print("The service is now " & myService.Status.ToString)
                    Return True
                Catch ex As Exception
                    Dim MSG As String
                    Debug.Print("Error in starting the service: " & ex.Message)

                    MSG =
                        "SQLサーバーの起動を確認してください。" & vbCrLf & vbCrLf &
                        "スタート→すべてのアプリ→Windows管理ツール→" & vbCrLf & vbCrLf &
                        "サービス→SQLserver（SqlExpress)を開始。" & vbCrLf & vbCrLf &
                        "【OK】で再試行　【キャンセル】で終了します。" & vbCrLf & vbCrLf &
                        "---------------------------------------------------" & vbCrLf & vbCrLf
                    ' The retry dialog appears only when the error text contains this phrase.
                    ' Other start errors return False with no dialog.
                    If InStr(ex.Message, "サービスを開けません。") <> 0 Then
                        Dim rt As Integer
                        rt = MsgBox(MSG, MsgBoxStyle.OkCancel)
                        If rt = MsgBoxResult.Cancel Then
                            End
                        Else

                        End If
                    End If

                    Return False
                End Try
            End If
        Catch ex As Exception
            ' This branch is reached when Status cannot be read, for example when the service is
            ' not installed. Cancel ends the whole application, while OK falls through to the
            ' final Return True.
            Dim MSG As String
            MSG =
                "SQLサーバーの起動を確認してください。" & vbCrLf & vbCrLf &
                "スタート→すべてのアプリ→Windows管理ツール→" & vbCrLf & vbCrLf &
                "サービス→SQLserver（" & SQLName & ")を開始。" & vbCrLf &
                vbCrLf & "【OK】で再試行　【キャンセル】で終了します。"
            Dim rt As Integer
            rt = MsgBox(MSG, MsgBoxStyle.OkCancel)
            If rt = MsgBoxResult.Cancel Then
                End
            Else

            End If
        End Try
        ' Reached when the service was already running or starting, or after OK in the outer
        ' dialog.
        Return True
    End Function

    ''' <summary>
    ''' Stops the service and starts it again. If its status cannot be read, the whole application
    ''' ends at once.
    ''' </summary>
    Public Sub RestartSQL(ByVal myServiceName As String)
        Debug.Print("Service: " & myServiceName)
        Dim ServStatus As String : ServStatus = Nothing
        Dim myService As New ServiceProcess.ServiceController(myServiceName)
        Try
            ServStatus = myService.Status.ToString
        Catch ex As Exception
            Debug.Print("Service not found. It is probably not installed. [exception=" & ex.Message & "]")
            End
        End Try
        Debug.Print("Service status : " & ServStatus)
        Try
            Debug.Print("Stopping the service...")
            ' If Stop fails, for instance because the service is already stopped, the error is
            ' shown and the Start step below still runs.
            myService.Stop()
            ' No timeout is given here, so this waits until the service reports Stopped.
            myService.WaitForStatus(ServiceControllerStatus.Stopped)
            Debug.Print("The service is now " & myService.Status.ToString)
        Catch ex As Exception
            Debug.Print("Error in starting the service: " & ex.Message)
            MsgBox(ex.Message & " :RestartSQL")
        End Try
        ' The start wait is capped at 30 seconds, and a timeout is reported through the MsgBox in
        ' the Catch.
        Try
            Debug.Print("Starting the service...")
            myService.Start()
            myService.WaitForStatus(ServiceControllerStatus.Running, TimeSpan.FromSeconds(30))
            Debug.Print("The service is now " & myService.Status.ToString)
        Catch ex As Exception
            MsgBox("Error in starting the service: " & ex.Message)
        End Try
    End Sub

#End Region

#Region "データマネージャー"

    ''' <summary>
    ''' Lists customers whose last visit falls between Span2 and Span1 days ago, with the 前回来店日day
    ''' column also between Date1 and Date2. Every found row is then marked in column 1 of DM.DGV.
    ''' </summary>
    Public Sub DM前回来店(ByVal Span1 As Integer, ByVal Span2 As Integer, ByVal Date1 As Integer, ByVal Date2 As Integer)
        Dim cn As New SqlClient.SqlConnection
        Dim cm As New SqlClient.SqlCommand

        DM.DGVClearAll()
        DataMess.Mess2.Text = "検索を開始します。" & vbCrLf
        Start.Mess.Text = "検索を開始します。"
        DataMess.Show()
        My.Application.DoEvents()

        Dim StrSQLcmd$
        Dim daD As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim D1, D2, D3 As DateTime
        Dim work%

#Region "SQL"
        ' Both pairs are put in ascending order, so callers may pass the bounds either way round;
        ' for example, (90, 30) becomes Span1=30, Span2=90.
        If Span1 > Span2 Then
            work = Span2
            Span2 = Span1
            Span1 = work
        End If
        If Date1 > Date2 Then
            work = Date2
            Date2 = Date1
            Date1 = work
        End If

        cn.ConnectionString = SQL_FN_Dir & "顧客データ" & SQL_FN_Ext
        Dim D0 As DateTime = DateTime.Now
        D0 = D0.Date
        ' D1 is midnight today, so with Span1=30 and Span2=90, D3 is 90 days ago and D2 is 30 days
        ' ago, and the query keeps visits from D3 through D2 inclusive.
        D1 = DateTime.Parse(D0.ToString)
        Do
            D2 = D1.AddDays(-Span1)
            D3 = D1.AddDays(-Span2)

            ' The dates are put into the SQL text through DateTime's default string conversion, so
            ' their format follows the current culture settings.
            StrSQLcmd = "SELECT 番号,DM発行,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日," _
        & "前回来店日,ポイント FROM T_顧客情報 WHERE " _
                        & "((前回来店日>='" & D3 & "') AND " _
                        & "(前回来店日<='" & D2 & "') AND " _
                        & "(前回来店日day>='" & Date1 & "') AND (前回来店日day<='" & Date2 & "'))"
            ' The loop's only exit is a successful Fill, so a lasting error repeats the messages
            ' and the retry.
            Try
                ' An adapter built from a connection string opens and closes its own connection
                ' during Fill. cn here only holds the connection string, so closing it below
                ' affects nothing Fill used.
                daD = New SqlClient.SqlDataAdapter(StrSQLcmd, cn.ConnectionString)
                daD.Fill(ds, "TEST")
                DM.DGV.DataSource = ds.Tables("TEST")
                Exit Do
            Catch ex As Exception
                Call Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)
                Call ChkSql()
                My.Application.DoEvents()
            End Try
        Loop
#End Region

        Call cn.Close()
        Call cn.Dispose()

        Dim iMax As Integer
        iMax = DM.DGV.RowCount - 1

        ' RowCount - 1 is -1 when nothing was found, and then the loop body does not run.
        For i As Integer = 0 To iMax
            DM.DGV(1, i).Value = True
        Next
        DataMess.Hide()
        DataMess.Mess2.Text = "データベースを開始します。" & vbCrLf
        Start.Mess.Text = "データベースを開始します。"
    End Sub

    ''' <summary>
    ''' Month and day are each limited to their own range, not to a continuous date span. Months 3–4
    ''' with days 25 and 5 become days 5–25 in both March and April, not March 25 to April 5.
    ''' </summary>
    Public Sub DM誕生日(ByVal BM1 As Integer, ByVal BM2 As Integer, ByVal BD1 As Integer, ByVal BD2 As Integer)
        Dim cn As New SqlClient.SqlConnection
        Dim cm As New SqlClient.SqlCommand

        DM.DGVClearAll()
        DataMess.Mess2.Text = "検索を開始します。" & vbCrLf
        Start.Mess.Text = "検索を開始します。"
        DataMess.Show()
        My.Application.DoEvents()

        Dim StrSQLcmd$
        Dim daD As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim work%

#Region "SQL"
        If BD1 > BD2 Then
            work = BD2
            BD2 = BD1
            BD1 = work
        End If
        If BM1 > BM2 Then
            work = BM2
            BM2 = BM1
            BM1 = work
        End If

        cn.ConnectionString = SQL_FN_Dir & "顧客データ" & SQL_FN_Ext
        Do
            ' The numbers are quoted, so the comparison happens after SQL Server converts between
            ' the string and the column type.
            StrSQLcmd = "SELECT DISTINCT 番号,DM発行,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日," _
                    & "前回来店日 FROM T_顧客情報 WHERE ((誕生月>='" & BM1 & "') AND " _
                    & "(誕生月<='" & BM2 & "') AND (誕生日>='" & BD1 & "') AND (誕生日<='" & BD2 & "'))"
            Try
                daD = New SqlClient.SqlDataAdapter(StrSQLcmd, cn.ConnectionString)
                daD.Fill(ds, "TEST")
                DM.DGV.DataSource = ds.Tables("TEST")
                Exit Do
            Catch ex As Exception
                Call Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)
                Call ChkSql()
                My.Application.DoEvents()
            End Try
        Loop
#End Region

        Call cn.Close()
        Call cn.Dispose()
        Dim iMax As Integer
        Dim MONTH As String
        iMax = DM.DGV.RowCount - 1

        ' Every returned row starts with column 1 set to True, before DM前回来店表示 runs on the filled
        ' grid.
        For i As Integer = 0 To iMax
            DM.DGV(1, i).Value = True
            MONTH = Str(DM.DGV(0, i).Value)
        Next i

        ' Called only after the grid has its data source and check marks set.
        Call DM前回来店表示()
        DataMess.Hide()
        DataMess.Mess2.Text = "データベースを開始します。" & vbCrLf
        Start.Mess.Text = "データベースを開始します。"
    End Sub

    ''' <summary>
    ''' A missing directory is not an error; the call returns without doing anything.
    ''' </summary>
    Public Sub DeleteDirectory(dir As String)
        If System.IO.Directory.Exists(dir) = False Then
            Return
        End If
        ' Read-only flags are cleared first because a recursive Delete fails on read-only entries.
        Dim dirInfo As New System.IO.DirectoryInfo(dir)

        'すべてのファイルとサブディレクトリについてReadOnly属性を解除
        RemoveReadonlyAttribute(dirInfo)

        'ディレクトリごと削除
        dirInfo.Delete(True)


    End Sub
    ''' <summary>
    ''' Walks the tree depth-first: this directory first, then its files, then each subdirectory
    ''' through a recursive call.
    ''' </summary>
    Public Sub RemoveReadonlyAttribute(ByVal dirInfo As System.IO.DirectoryInfo)
        'ReadOnly属性がついている時は、ReadOnly属性を解除する
        If (dirInfo.Attributes And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
            ' Setting Normal replaces every attribute, so hidden or system flags are dropped along
            ' with ReadOnly.
            dirInfo.Attributes = IO.FileAttributes.Normal
        End If

        'ディレクトリ内のファイルについて、ReadOnly属性を解除する
        Dim fi As System.IO.FileInfo
        For Each fi In dirInfo.GetFiles()
            If (fi.Attributes And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                fi.Attributes = IO.FileAttributes.Normal
            End If
        Next fi

        'サブディレクトリのReadOnly属性を調べる（再帰）
        Dim di As System.IO.DirectoryInfo
        For Each di In dirInfo.GetDirectories()
            RemoveReadonlyAttribute(di)
        Next di
    End Sub

    ''' <summary>
    ''' Runs the given SELECT against the customer database and shows the result in data顧客.DGV. The
    ''' query text is used exactly as given, so callers must escape any values they build into it.
    ''' </summary>
    Public Sub SrchSQLdata顧客(ByVal s_CMD As String)
        Dim daD As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim cn As New SqlClient.SqlConnection
        Dim cm As New SqlClient.SqlCommand

        cn.Close()
        cn.ConnectionString = SQL_FN_Dir & "顧客データ" & SQL_FN_Ext
        Dim StrSQLcmd = s_CMD
        Do
            Try
                daD = New SqlClient.SqlDataAdapter(StrSQLcmd, cn.ConnectionString)
                daD.Fill(ds, "TEST")
                data顧客.DGV.DataSource = ds.Tables("TEST")
                data顧客.DGV.Visible = True
                Exit Do
            Catch ex As Exception
                ' Each new error is put in front of the earlier text, so the newest message shows
                ' first in frmCaution.
                frmCaution.Mess.Text = ex.Message & vbCrLf & vbCrLf & frmCaution.Mess.Text
                frmCaution.Show()
                Call ChkErrMess(ex.Message)
                Call ChkSql()
                frmCaution.Hide()
                My.Application.DoEvents()
            End Try
        Loop

        cn.Close()
        cn.Dispose()

    End Sub

    ''' <summary>
    ''' fnSQL picks which database file under SQL_FN_Dir is queried; the result is bound to
    ''' inp顧客.DGV.
    ''' </summary>
    Public Sub SrchSQLinp顧客(ByVal fnSQL As String, ByVal s_CMD As String)
        Dim daD As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim cn As New SqlClient.SqlConnection
        Dim cm As New SqlClient.SqlCommand

        cn.Close()
        cn.Dispose()
        cn.ConnectionString = SQL_FN_Dir & fnSQL & SQL_FN_Ext
        Dim StrSQLcmd = s_CMD
        Do
            Try
                daD = New SqlClient.SqlDataAdapter(StrSQLcmd, cn.ConnectionString)
                daD.Fill(ds, "TEST")
                inp顧客.DGV.DataSource = ds.Tables("TEST")
                Exit Do
            Catch ex As Exception
                Call Message_Show(ex.Message)
                Call Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)
                Call ChkSql()
                My.Application.DoEvents()
            End Try
        Loop

    End Sub

    ''' <summary>
    ''' Queries the STOCK database and binds the result to Data商品.DGV, retrying on failure in the
    ''' same way as the other search helpers.
    ''' </summary>
    Public Sub SrchSQLdata商品(ByVal s_CMD As String)
        Dim daD As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim cn As New SqlClient.SqlConnection
        Dim cm As New SqlClient.SqlCommand
        cn.Close()
        cn.Dispose()
        cn.ConnectionString = SQL_FN_Dir & "STOCK" & SQL_FN_Ext
        Dim StrSQLcmd = s_CMD
        Do
            Try
                daD = New SqlClient.SqlDataAdapter(StrSQLcmd, cn.ConnectionString)
                daD.Fill(ds, "TEST")
                Data商品.DGV.DataSource = ds.Tables("TEST")
                Exit Do
            Catch ex As Exception
                Call Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)
                Call ChkSql()
                My.Application.DoEvents()
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' Reads income and expense rows from a database under the Payment folder, named by FileName,
    ''' into inp金種.DGV_syuusi.
    ''' </summary>
    Public Sub SrchSQLdata収支(ByVal strSQL As String, ByVal FileName As String)
        Dim daD As SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim cn As New SqlClient.SqlConnection
        Dim cm As New SqlClient.SqlCommand
        cn.Close()
        cn.ConnectionString = SQL_FN_Dir & "Payment\" & FileName & SQL_FN_Ext
        Do
            Try
                ' Opening cn first checks that the database can be reached. A failed Open skips
                ' back to the top of the loop right away, without DoEvents.
                cn.Open()
            Catch ex As Exception
                Call Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)
                Call ChkSql()
                Continue Do
            End Try
            Try
                ' The adapter fills through its own connection made from the same connection
                ' string; the open cn is not passed to it.
                daD = New SqlClient.SqlDataAdapter(strSQL, cn.ConnectionString)
                daD.Fill(ds, "TEST")

                inp金種.DGV_syuusi.DataSource = ds.Tables("TEST")
                Exit Do
            Catch ex As Exception
                ' Closed, so the Open at the top of the loop can run again.
                cn.Close()
                Call Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)
                Call ChkSql()
                My.Application.DoEvents()
            End Try

        Loop
        ' Sorting is turned off on every column, so the rows stay in the order the query returned.
        For Each col As DataGridViewColumn In inp金種.DGV_syuusi.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        cn.Close()
        cn.Dispose()
    End Sub

    ''' <summary>
    ''' Searches customers whose reading name contains Namae, with single quotes doubled to keep the
    ''' literal intact. The N prefix makes it a Unicode literal for the kana comparison.
    ''' </summary>
    Public Sub SyuusiToDgv(ByVal Namae As String)
        Dim StrSQLcmd = "SELECT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM " _
                    & "T_顧客情報 WHERE なまえ LIKE N'%" & Replace(Namae, "'", "''") _
                    & "%' ORDER BY 番号"
        Call SrchSQLdata顧客(StrSQLcmd)
        My.Application.DoEvents()
        ' Rows.Count is turned into a string and back into an Integer here.
        Dim cntA As Integer = data顧客.DGV.Rows.Count.ToString
        ' An exact single match fills data顧客.No from cell (1, 0) and opens the normal view. Zero
        ' or several rows show the maximized list instead.
        If cntA = 1 Then
            data顧客.No.Text = data顧客.DGV.Item(1, 0).Value
            Call data顧客Normal(True)
        Else
            Call data顧客Max()
        End If
    End Sub
#End Region

#Region "CaptureScreen"
    ''' <summary>
    ''' Checks only the form's direct child controls and returns the first MdiClient, or Nothing
    ''' when the form is not an MDI container.
    ''' </summary>
    Public Function GetMdiClient(ByVal f As Form) As MdiClient
        Dim c As Control
        For Each c In f.Controls
            If TypeOf c Is MdiClient Then
                Return CType(c, MdiClient)
            End If
        Next
        Return Nothing
    End Function

    Public Sub CaptureScreen(ByVal f As Form)
        Dim myGraphics As Graphics = f.CreateGraphics()
        Dim s As Size = f.Size
        'メモリイメージを作成する
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        'フォームの範囲をコピーする
        Dim p As Point = If(f.Parent Is Nothing, f.Location, f.Parent.PointToScreen(f.Location))
        ' A child form's Location is relative to its parent, so it is converted with the parent's
        ' PointToScreen. Because the copy comes from the screen, any window covering the form also
        ' appears in memoryImage.
        memoryGraphics.CopyFromScreen(p.X, p.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()

    End Sub
#End Region

#Region "GetUseComNo"
    ''' <summary>
    ''' Late-bound WMI on the local machine ("." as the host) lists Plug and Play devices of the
    ''' class GUID in the query whose names contain "(COM".
    ''' </summary>
    Public Function GetUseComNo() As String
        Dim Objct, objs, objc
        Dim GetUseCOM As String = "."  '通信先指定
        objs = GetObject("winmgmts:\\" & GetUseCOM & "\root\cimv2")
        objc = objs.ExecQuery( _
                   "Select * from Win32_PNPEntity Where " & _
                   "(ClassGuid = '{4D36E978-E325-11CE-BFC1-08002BE10318}') and " & _
                   "(Name like '%(COM%)')")

        Dim i As Integer = objc.Count
        GetUseComNo = ""
        ' The function name is the accumulator: names are joined with CRLF, and "" comes back when
        ' no device matches.
        For Each Objct In objc
            If GetUseComNo <> "" Then GetUseComNo &= vbCrLf
            GetUseComNo &= Objct.Name
            If InStr(UCase(GetUseComNo), "USB") Then
            End If
        Next
        Return GetUseComNo
    End Function
#End Region

    ''' <summary>
    ''' When either form's History button shows "&lt;&lt;", its click handler is called directly to
    ''' toggle it. This works only while that handler does not use its sender or event arguments,
    ''' since both are passed as Nothing.
    ''' </summary>
    Public Sub ResetMdiFrmSize()
        If Dataパーマ.History.Text = "<<" Then
            Dataパーマ.履歴_Click(Nothing, Nothing)
        End If
        If Dataカラー.History.Text = "<<" Then
            Dataカラー.履歴_Click(Nothing, Nothing)
        End If
    End Sub

End Module
