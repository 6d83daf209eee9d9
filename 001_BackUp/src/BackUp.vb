' Stops the Windows service of a named SQL Server instance, copies a folder into a date-named
' subfolder of a backup folder, then starts the service again, all from the form's Load event.
' Command-line arguments supply the instance name, source path, destination path and a
' confirmation value. A missing argument or a wrong confirmation value ends the process.
' SrchService turns the instance name into a service name, and Button1_Click does the stop. The
' copy runs only after Load sees the service stopped, and the restart sits in a Finally block so
' it also runs when the delete or copy throws.
Imports System.IO
Imports System.ServiceProcess

Public Class BackUp
    ''' <summary>
    ''' Holds the first argument after the executable path. SrchService reads it, so it must be set
    ''' before any search.
    ''' </summary>
    Dim SqlName As String = ""
    Private Sub BackUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fromPath As String = ""
        Dim toPath As String = ""
        Dim kakunin As String = ""
        Dim Mass As String = ""

        Me.Show()
        'ｺﾏﾝﾄﾞﾗｲﾝ引数の取得
        Try

            ' Element 0 is the executable path and four more are expected. Fewer elements raise an
            ' IndexOutOfRangeException, which the Catch turns into ending the process.
            Dim cl As String() = System.Environment.GetCommandLineArgs

            Debug.Print(cl(0))

            TextBox1.Text = cl(0)
            SqlName = cl(1)
            fromPath = cl(2)
            toPath = cl(3)
            kakunin = cl(4)
            lblSqlName.Text = cl(1)
            lblAppDir.Text = cl(2)
            lblBackUpDir.Text = cl(3)
            lblKakunin.Text = cl(4)
            Application.DoEvents()
        Catch ex As Exception
            'アプリケーションの終了
            End
        End Try

        ' The fourth argument must match this fixed value exactly, or the process ends before any
        ' service is touched.
        If kakunin <> "1213Syvolin" Then
            'アプリケーションの終了
            End
        End If


        ''''SQLサービスの情報を取得
        Dim servicename As String = CStr(SrchService())           '内部で定義したﾒｿｯﾄﾞSrchService()の戻り値を取得

        'SQLサービスの作成
        Dim svc As New ServiceController(servicename)             '入力値をServiceControllerｸﾗｽに設定

        '画面表示を行う
        Me.Show()

        If 1 = 1 Then
            'バックアップ実行
            Button1_Click(Nothing, Nothing)
            ' ServiceController caches Status, and Button1_Click stopped the service through its
            ' own controller, so Refresh is needed to see the current state.
            svc.Refresh()
            If svc.Status <> ServiceControllerStatus.Stopped Then
                'アプリケーションの終了
                End
            End If

            'フォームオブジェクトでShowメソッドが呼び出された時や
            '自分でMessageBox.Showを呼び出した時など、Windowsが十分な反応を返せるようにする
            Application.DoEvents()
            Application.DoEvents()

            Try
                ' The folder name comes from today's date in the current culture's short format. A
                ' second run on the same day therefore replaces the earlier copy.
                DeleteDirectory(toPath & "\" & DateTime.Now.ToShortDateString)

                MkDir(toPath & "\" & DateTime.Now.ToShortDateString)
                'コピー開始
                Me.Mess1.Text = "バックアップ中 "
                Me.Mess3.Text = fromPath & " → " & toPath & "\" & DateTime.Now.ToShortDateString
                ' AllDialogs shows the shell's progress and conflict dialogs. With DoNothing, a
                ' user cancel ends the copy without an exception, and the Finally still runs.
                My.Computer.FileSystem.CopyDirectory(fromPath, toPath & "\" & DateTime.Now.ToShortDateString,
                                                                 FileIO.UIOption.AllDialogs,
                                                                 FileIO.UICancelOption.DoNothing)
            Finally
                ' This reads the status cached at the Refresh above and does not read it again
                ' after the copy.
                If svc.Status = ServiceControllerStatus.Stopped Then
                    Mass = ("サーバーに再接続を試しています。")
                    Mess1.Text = Mass

                    'ログへの書き込み
                    Mass = "データベースを開始します。"
                    Me.Mess2.Text = Mass & vbCrLf
                    Me.Show()
                    'フォームオブジェクトでShowメソッドが呼び出された時や
                    '自分でMessageBox.Showを呼び出した時など、Windowsが十分な反応を返せるようにする
                    Application.DoEvents()

                    '起動
                    svc.Start()
                    svc.WaitForStatus(ServiceControllerStatus.Running)
                    Me.Hide()
                End If
            End Try

        End If
        'アプリケーションの終了

        End
        Me.Hide()
        'アプリケーションの終了
        Me.Dispose()
    End Sub

    'サービス名から取得
    Public Function SrchService() As Object
        Dim strServiceName As String = ""
        ''''SQLサービスの情報を取得
        Dim svs() As ServiceController = ServiceController.GetServices()
        Dim sv As ServiceController = Nothing

        For Each sv In svs
            Debug.Print(vbCrLf & "サービス名：{0}", sv.ServiceName)
            Debug.Print("表示名：" & sv.DisplayName)
            ' If several display names match, the last one wins. No match returns an empty string.
            If sv.DisplayName = "SQL Server (" & SqlName & ")" Then
                strServiceName = sv.ServiceName
            End If
        Next

        Return strServiceName
    End Function

    Public Sub DeleteDirectory(dir As String)
        If Directory.Exists(dir) Then
            'DirectoryInfoオブジェクトの作成
            Dim di As New System.IO.DirectoryInfo(dir)

            '読み取り専用属性がある場合は、読み取り専用を解除する
            RemoveReadonlyAttribute(di)

            'ディレクトリとその内容を削除する
            di.Delete(True)
        End If
    End Sub
    ''' <summary>
    ''' Clears read-only depth-first on the directory and every file beneath it, so that the
    ''' recursive Delete does not fail on them. Setting Normal also drops any other attributes those
    ''' entries had.
    ''' </summary>
    Public Sub RemoveReadonlyAttribute(dirInfo As System.IO.DirectoryInfo)
        '読み取り専用属性がある時は、読み取り専用を解除
        If (dirInfo.Attributes And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
            dirInfo.Attributes = IO.FileAttributes.Normal
        End If
        'ディレクトリ内のすべてのファイルの読み取り専用属性も解除
        Dim fi As System.IO.FileInfo
        For Each fi In dirInfo.GetFiles()
            If (fi.Attributes And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                fi.Attributes = IO.FileAttributes.Normal
            End If
        Next fi
        'サブディレクトリに対して再帰的に呼び出す
        Dim di As System.IO.DirectoryInfo
        For Each di In dirInfo.GetDirectories()
            RemoveReadonlyAttribute(di)
        Next di
    End Sub

    Private Sub Mess2_Click(sender As Object, e As EventArgs) Handles Mess2.Click

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'アプリケーションの終了
        Me.Hide()
        End
    End Sub
    ''' <summary>
    ''' Stops the service only when it is Running or Paused and waits for Stopped. For any other
    ''' state the method leaves the service alone, and Load's status check decides whether to go on.
    ''' The button is disabled while this runs.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Button1.Enabled = False
        Dim Mass As String = ""
        ''''SQLサービスの情報を取得
        Dim servicename As String = CStr(SrchService())           '内部で定義したﾒｿｯﾄﾞSrchService()の戻り値を取得

        'SQLサービスの作成
        Dim sv As New ServiceController(servicename)             '入力値をServiceControllerｸﾗｽに設定
        ' Any error while stopping is ignored here; the caller checks the status before copying.
        Try
            '停止
            If sv.Status = ServiceControllerStatus.Paused _
                Or sv.Status = ServiceControllerStatus.Running Then
                'ログへの書き込み
                Mass = "データベースを停止します。" & "名前：" & SqlName
                Me.Mess2.Text = Mass

                Me.Show()
                'フォームオブジェクトでShowメソッドが呼び出された時や
                '自分でMessageBox.Showを呼び出した時など、Windowsが十分な反応を返せるようにする
                Application.DoEvents()

                '停止
                sv.Stop()
                ' Has no timeout, so the UI thread blocks until the stop completes.
                sv.WaitForStatus(ServiceControllerStatus.Stopped)
                'フォームオブジェクトでShowメソッドが呼び出された時や
                '自分でMessageBox.Showを呼び出した時など、Windowsが十分な反応を返せるようにする
                Application.DoEvents()
                Application.DoEvents()

            End If
        Catch ex As Exception

        End Try
        Button1.Enabled = True
        Application.DoEvents()
    End Sub

    Private Sub Mess3_Click(sender As Object, e As EventArgs) Handles Mess3.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles lblAppDir.Click

    End Sub
End Class
