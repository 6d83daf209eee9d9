Imports System.Threading

Partial Module Module1




    ''' <summary>
    ''' Shows a folder picker that opens at AppDir and lets the user create a folder. The chosen
    ''' path is refused only when it is string-equal to My.Settings.AppDir, so a subfolder of the
    ''' data folder is still accepted. Cancelling leaves BackUpDir unchanged.
    ''' </summary>
    Public Sub SetBackUpDir()
        Dim tFolderBrowserDialog As New FolderBrowserDialog
        tFolderBrowserDialog.Description = "Salon Appli B のバックフォルダを設定してください。"
        tFolderBrowserDialog.RootFolder = Environment.SpecialFolder.MyComputer
        tFolderBrowserDialog.SelectedPath = AppDir
        tFolderBrowserDialog.ShowNewFolderButton = True
        If tFolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            If My.Settings.AppDir = tFolderBrowserDialog.SelectedPath Then
                MsgBox("データフォルダと同じフォルダは指定できません。")
            Else
                ' Save is called at once, so the new backup folder is persisted even if the
                ' application later ends abnormally.
                My.Settings.BackUpDir = tFolderBrowserDialog.SelectedPath
                My.Settings.Save()
                MsgBox("Salon Appli B のバックアップフォルダは " & My.Settings.BackUpDir & " に、設定されました。", MsgBoxStyle.SystemModal)
            End If

        End If
        tFolderBrowserDialog.Dispose()
    End Sub
    ''' <summary>
    ''' Sets the module-level RestoreDir that the restore step reads. It is cleared first so that
    ''' cancelling, a folder without data, or a rejected folder all leave it empty.
    ''' </summary>
    Public Sub SetRestrDir()
        RestoreDir = ""
        '↑変数RestoreDirを初期化しておく
        Dim tFolderBrowserDialog As New FolderBrowserDialog
        tFolderBrowserDialog.Description = "レストアするデータフォルダを設定してください。"
        tFolderBrowserDialog.RootFolder = Environment.SpecialFolder.MyComputer
        ' The picker opens at the saved backup folder, because a restore source is normally one of
        ' the backups made through SetBackUpDir.
        tFolderBrowserDialog.SelectedPath = My.Settings.BackUpDir
        tFolderBrowserDialog.ShowNewFolderButton = False
        If tFolderBrowserDialog.ShowDialog() = DialogResult.OK Then

            ' Only the selected folder itself is checked for Candidates.mdf; subfolders are not
            ' searched.
            If System.IO.File.Exists(tFolderBrowserDialog.SelectedPath & "\Candidates.mdf") Then

            Else
                '約束されたものが含まれていない
                MsgBox("データが含まれていないようです。")

                Exit Sub
            End If
            ' InStr returns the position of AppDir inside the chosen path, and any non-zero value
            ' counts as True. So the data folder and every folder beneath it are refused, not only
            ' an exact match.
            If InStr(tFolderBrowserDialog.SelectedPath, My.Settings.AppDir) Then
                MsgBox("データディレクトリは指定できません。")
            Else
                RestoreDir = tFolderBrowserDialog.SelectedPath
                MsgBox("レストアするデータフォルダは " & RestoreDir & " に、設定されました。", MsgBoxStyle.SystemModal)
            End If
        End If
        tFolderBrowserDialog.Dispose()
    End Sub
    ''' <summary>
    ''' Scans the removable drives for a licence. SAB is set to True first, and only a successful
    ''' match in chkLicence sets it back to False. Fixed, network and optical drives are never
    ''' checked.
    ''' </summary>
    Public Sub SrchUsbDrive()

        SAB = True

        Dim LDisk As IO.DriveInfo
        Dim LDisks As IO.DriveInfo()
        Dim Hit As Boolean
        LDisks = IO.DriveInfo.GetDrives()                   '現在のパソコンのドライブ情報を取得(複数)

        For Each LDisk In LDisks                            'ドライブを一つずつ処理

            Dim DriveInf As New System.IO.DriveInfo(LDisk.Name)

            ' Hit is cleared for each drive, so a previous drive's result is not carried into the
            ' next check.
            Hit = False                                         '一致フラグを初期化
            If DriveInf.DriveType = IO.DriveType.Removable Then 'リムーバブルのとき

                chkLicence(LDisk.Name, Hit)

                ' The scan ends after the first removable drive has been checked whenever MaxNum
                ' is zero; otherwise every removable drive is tried.
                If MaxNum = 0 Then Exit Sub                 '処理終期条件（データがあるとき）
            End If

        Next
    End Sub
    ''' <summary>
    ''' Checks one drive through WMI. It reads the volume serial number, then reads the first line
    ''' of License.dat in the drive's root as Shift_JIS and decrypts it with pswd. The drive is
    ''' licensed when the decrypted text equals the serial. A licence file copied to another stick
    ''' therefore fails, because that stick has a different serial.
    ''' </summary>
    Sub chkLicence(ByVal DriveLetter As String, ByVal Hit As Boolean)

        Dim mSearcher As New System.Management.ManagementObjectSearcher()

        'ドライブ文字の分離
        DriveLetter = DriveLetter.Substring(0, 2) 'ドライブレター左から2文字

        ' The WQL filter needs the bare device id. For example, the drive name "E:\" is cut to
        ' "E:" above, which gives DeviceID="E:".
        mSearcher.Query.QueryString =
        "select * from Win32_LogicalDisk where DeviceID=""" & DriveLetter & """ "

        Dim mCollection As System.Management.ManagementObjectCollection
        Try
            ' If the WMI query fails, the method returns quietly and leaves SAB as the caller set
            ' it.
            mCollection = mSearcher.Get() '実行
        Catch ex As Exception
            'Win32_PhysicalMedia クラスが存在しなければreturn

            Exit Sub
        End Try

        Dim mManagementObj As System.Management.ManagementObject
        Dim VolNum As String
        For Each mManagementObj In mCollection

            ' A drive whose VolumeSerialNumber is Nothing is skipped, with no change to SAB.
            If IsNothing(mManagementObj.Properties("VolumeSerialNumber").Value) Then
                'Win32_PhysicalMedia クラスで SerialNumber の値が取得できない場合

            Else
                VolNum = CStr(mManagementObj.Properties("VolumeSerialNumber").Value).ToString
                Dim EncVolNum As String = EncryptString(VolNum, pswd)

                Dim wString As String
                wString = DriveLetter & "\License.dat"

                Try
                    Dim isoStreamWriter As System.Text.Encoding                 'エンコーディング用隔離レイヤー
                    isoStreamWriter = System.Text.Encoding.GetEncoding("shift_jis") '隔離レイヤーの指定
                    ' A missing file, an empty file (sArray(0) is out of range) or a decryption
                    ' failure all land in the empty Catch. In each case the drive is treated as
                    ' unlicensed without touching SAB.
                    Dim sArray() As String = System.IO.File.ReadAllLines(wString, isoStreamWriter)             '行の配列　

                    Dim EncLicence As String = sArray(0)
                    Dim Licence As String = DecryptString(EncLicence, pswd)
                    My.Application.DoEvents()
                    ' A match clears the licence notice on the カルテ form and returns at once, so no
                    ' later drive can reset SAB.
                    If Licence = VolNum Then
                        Hit = True
                        SAB = False
                        カルテ.Licence.Text = ""
                        Exit Sub
                    Else
                        ' A mismatch sets SAB to True, but the caller's loop can still find a
                        ' valid licence on a later drive.
                        SAB = True
                    End If

                Catch ex As Exception
                End Try

            End If
        Next
    End Sub
    ''' <summary>
    ''' Sends a plain-text mail from the configured sender address. The SMTP host, port and
    ''' credentials are read from the text boxes on the Setメール form, and Port.Text is converted
    ''' implicitly to an Integer, so non-numeric text throws. The Finally block disposes the message
    ''' and the client even when sending fails. The exception still propagates, so IncDM runs only
    ''' after a successful send.
    ''' </summary>
    Public Sub SendMAil(ByVal SendMailAdrs As String, ByVal M_SubJect As String, ByVal M_Body As String)

        Dim msg As New System.Net.Mail.MailMessage( _
                 My.Settings.Mail_MyMail, _
                 SendMailAdrs, _
                   M_SubJect, M_Body)

        Dim sc As New System.Net.Mail.SmtpClient

        Try
            sc.Host = Setメール.SMTP.Text   'SMTPサーバーのホスト
            sc.Port = Setメール.Port.Text   'ポート番号
            sc.DeliveryMethod =
             System.Net.Mail.SmtpDeliveryMethod.Network
            sc.Credentials =
             New System.Net.NetworkCredential(Setメール.User.Text,
                                              Setメール.Pass.Text)

            sc.Send(msg)
        Finally
            msg.Dispose()
            sc.Dispose()
        End Try


        IncDM(MailType) 'ＤＭを書き込む


    End Sub
    ''' <summary>
    ''' Adds an Allow FullControl rule for Everyone to the directory itself. With ContainerInherit
    ''' only, the rule is inherited by subfolders but not by files. An empty path returns at once.
    ''' If setting the ACL fails, the user is asked whether to quit. The files found under the
    ''' directory are then only written to debug output.
    ''' </summary>
    Sub ACL_Everyone_FullControl(ByVal TargetDir As String)
        If Len(TargetDir) = 0 Then Exit Sub
        Dim dirInfo As New System.IO.DirectoryInfo(TargetDir)
        Dim filePaths() As String

        Try
            'ディレクトリのAccessControlを取得する　
            Dim secDir As System.Security.AccessControl.DirectorySecurity =
                    dirInfo.GetAccessControl()
            'Everyoneにフルコントロールのアクセス許可を追加する
            Dim rule As System.Security.AccessControl.FileSystemAccessRule =
                        New System.Security.AccessControl.FileSystemAccessRule(
                                "Everyone",
                                System.Security.AccessControl.FileSystemRights.FullControl,
                                System.Security.AccessControl.InheritanceFlags.ContainerInherit,
                                System.Security.AccessControl.PropagationFlags.None,
                                System.Security.AccessControl.AccessControlType.Allow)
            secDir.AddAccessRule(rule)
            'ディレクトリのAccessControlを設定する
            dirInfo.SetAccessControl(secDir)
        Catch ex As Exception
            Debug.WriteLine("ACL_Everyone_FullControl: " & ex.Message)
            Dim res As Integer
            res = MsgBox("終了しますか？", MsgBoxStyle.YesNo)
            ' 6 is the Yes result of MsgBox. End stops the process at once, without the normal
            ' form-closing events.
            If res = 6 Then End
        End Try

        ' ディレクトリにあるすべての*.*ファイルをex,たーげっとディレクトリからを検索
        filePaths = System.IO.Directory.GetFiles(
            TargetDir, "*", System.IO.SearchOption.AllDirectories)

        ' 結果を表示する
        For f As Integer = 0 To filePaths.Length - 1
            Debug.Print(filePaths(f))
        Next

    End Sub

    ''' <summary>
    ''' Walks every file under the directory, including subfolders, and passes each path to
    ''' ACL_Everyone_File_ReadData. An empty path returns at once. GetFiles is not wrapped in Try,
    ''' so a missing or unreadable directory throws to the caller.
    ''' </summary>
    Sub ACL_Everyone_ReadControl(ByVal TargetDir As String)
        If Len(TargetDir) = 0 Then Exit Sub
        Dim dirInfo As New System.IO.DirectoryInfo(TargetDir)


        ' ディレクトリにあるすべての*.*ファイルをex,たーげっとディレクトリからを検索
        Dim filePaths() As String = System.IO.Directory.GetFiles(
            TargetDir, "*", System.IO.SearchOption.AllDirectories)

        ' 結果を表示する
        For f As Integer = 0 To filePaths.Length - 1
            Debug.Print(filePaths(f))
            'Everyone読み込み権限の追加
            ACL_Everyone_File_ReadData(filePaths(f))
        Next


    End Sub
    ''' <summary>
    ''' Adds an Allow FullControl rule for Everyone to a single file. Failures are not thrown: they
    ''' are sent to SendMEssageToAttention with the routine name, the file and the error text.
    ''' </summary>
    Sub ACL_Everyone_File_FullControl(ByVal TargetFile As String)
        Dim FileInf As New System.IO.FileInfo(TargetFile)
        Try
            'Everyoneアカウントにフルコントロールの許可を加える
            'ファイルの設定を取得する
            Dim securityInf As System.Security.AccessControl.FileSecurity =
                FileInf.GetAccessControl()
            Dim rule As System.Security.AccessControl.FileSystemAccessRule =
                New System.Security.AccessControl.FileSystemAccessRule(
                "Everyone",
                System.Security.AccessControl.FileSystemRights.FullControl,
                System.Security.AccessControl.AccessControlType.Allow)

            securityInf.AddAccessRule(rule)

            'ファイルの設定を行う
            FileInf.SetAccessControl(securityInf)
        Catch ex As Exception
            SendMEssageToAttention("場所：ACL_Everyone_File_FullControl" & vbCrLf &
                                   "エラーを起こしたファイル:" & TargetFile & vbCrLf &
                                   "エラーの内容:" & ex.Message
                                   )

        End Try
    End Sub
    Sub ACL_Everyone_File_ReadData(ByVal TargetFile As String)

    End Sub
    ''' <summary>
    ''' Runs icacls with Everyone:(F)(OI)(CI) /T, which grants full control that files and folders
    ''' inherit, applied to every item below the target. It returns the tool's standard output as
    ''' text. No window is shown, and the call blocks until icacls finishes.
    ''' </summary>
    Function SendCMD_AddEveryOne_AndFullControl(ByVal TargetDir As String)
        Dim cmd As New Process()
        cmd.StartInfo.FileName = "icacls.exe"
        cmd.StartInfo.UseShellExecute = False
        cmd.StartInfo.RedirectStandardOutput = True
        cmd.StartInfo.RedirectStandardInput = False
        cmd.StartInfo.CreateNoWindow = True
        ' The trailing backslash is trimmed because "D:\Data\" followed by a closing quote would
        ' escape that quote in Windows argument parsing. The path "D:\Data\" is therefore passed
        ' as "D:\Data" inside quotes.
        cmd.StartInfo.Arguments = """" & TargetDir.TrimEnd("\"c) & """ /grant Everyone:(F)(OI)(CI) /T"
        'Process開始
        cmd.Start()
        ' The whole output is read before WaitForExit, so icacls cannot stall on a full output
        ' pipe while this code waits for it to exit.
        Dim Msg As String = cmd.StandardOutput.ReadToEnd()
        cmd.WaitForExit()
        cmd.Close()

        Return Msg
    End Function
    ' ディレクトリにアクセス許可を設定する
    Sub AddDirectorySecurity(ByVal DirName As String,
        ByVal Account As String, ByVal Rights As System.Security.AccessControl.FileSystemRights,
        ByVal ControlType As System.Security.AccessControl.AccessControlType)
        ' ディレクトリ情報を取得
        Dim DInfo As System.IO.DirectoryInfo =
            New System.IO.DirectoryInfo(DirName)
        ' 現在のアクセス制御リスト(ACL)を取得
        Dim DSecurity As System.Security.AccessControl.DirectorySecurity =
            DInfo.GetAccessControl()
        ' アクセス権を追加する
        DSecurity.AddAccessRule(
            New System.Security.AccessControl.FileSystemAccessRule(Account, Rights, ControlType))
        ' 追加したACLを適用
        DInfo.SetAccessControl(DSecurity)
    End Sub
    'ファイルに書き込む

    Public Sub SaveImage(filename As String, img As System.Drawing.Image)
        Debug.Print(img.RawFormat.ToString())
        ' Save with only a file name does not choose the format from the extension, so the written
        ' format follows the image rather than the name.
        img.Save(filename)
    End Sub
    'フォーム上の全てコントロールの背景色を黒にする
    Sub SetAllCntBackColor_Black(ByVal T_Form As Form)
        Dim cnt As Control
        ' Every control returned by GetAllControls is recoloured, and each name is written to the
        ' console for tracing.
        Dim ct() As Control = GetAllControls(T_Form)
        For Each cnt In ct
            cnt.BackColor = Color.Black
            Console.WriteLine(cnt.Name)
        Next cnt
    End Sub
    'フォーム上の全てコントロールの前景色を白にする
    Sub SetAllCntForeColor_White(ByVal T_Form As Form)
        Dim cnt As Control
        Dim ct() As Control = GetAllControls(T_Form)
        For Each cnt In ct
            cnt.ForeColor = Color.White
            Console.WriteLine(cnt.Name)
        Next cnt
    End Sub
    ''' <summary>
    ''' Writes each control that has non-blank Text to debug output as an assignment line, for
    ''' example Form1.Button1.text="OK". MenuStrip and ToolStrip controls are also passed to
    ''' GetStriplItem so that their items are listed too.
    ''' </summary>
    Public Sub AllCntText(ByVal T_Form As Form)
        Dim ct() As Control = GetControlItem(T_Form)
        Dim cnt As Control
        For Each cnt In ct
            If Len(Trim(cnt.Text)) Then 'cntにTextプロパティのある時
                Debug.Print(T_Form.Name & "." & cnt.Name & ".text=" & Chr(34) & cnt.Text & Chr(34))
                If TypeOf cnt Is MenuStrip Or TypeOf cnt Is ToolStrip Then
                    GetStriplItem(T_Form, cnt)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Logs in to the web site synchronously in the WB browser. It first opens the top page: if no
    ''' re-login prompt appears, the session is still valid and it returns. Otherwise it fills
    ''' userId and password on the login page, clicks the login link, and waits for the user to
    ''' finish an image check or a password change. The labels act as retry loops: failing to fill
    ''' the fields restarts from the top page, and a failed page load after the click reloads the
    ''' login page.
    ''' </summary>
    Sub LoginSB()
        ' Both the ID and the password must be non-empty. Clearing WebNavigate and LoginEnabled
        ' cancels any pending step of the event-driven login.
        If Len(予約表.SBPass.Text) = 0 Or Len(予約表.SBID.Text) = 0 Then

            MsgBox("IDまたはPassが未入力です。")
            MsgBox("操作を中断します。")
            WebNavigate = ""
            LoginEnabled = False
            Exit Sub
        End If
Loop_LoginPage:


        WB.Web.Navigate("https://salonboard.com/CLP/bt/top/")
        WbWebWait()
        If InStr(WB.Web.Document.Body.InnerText, "再度ログインしなおしてください") = 0 Then
            Exit Sub
        End If

        ' The encrypted password is stored before the attempt, but it is persisted only by
        ' My.Settings.Save at Loop_LoginSB_end.
        My.Settings.SALONBORDPass = EncryptString(予約表.SBPass.Text, pswd1)


Loop_LoginPage2:

        WB.Web.Navigate("https://salonboard.com/login/")
        WbWebWait()
        WB.TopMost = False
        Dim resW As Integer = 0
        Dim TopMostChanged As String = ""
        Try
            With WB.Web.Document.All
                Dim el As HtmlElementCollection
                el = .GetElementsByName("userId")
                ' el(0) throws when the page has no such field. The Catch then restarts at the top
                ' page. The short sleep gives the page time to take the values before the click.
                el(0).InnerText = 予約表.SBID.Text
                el = .GetElementsByName("password")
                el(0).InnerText = 予約表.SBPass.Text
                Application.DoEvents()
                Thread.Sleep(100)
            End With
        Catch ex As Exception
            GoTo Loop_LoginPage
        End Try


        ' Every anchor whose text is exactly ログイン is clicked. If WbWebWait reports failure after
        ' the click, the login page is loaded again.
        For Each hElm As HtmlElement In WB.Web.Document.GetElementsByTagName("a")
            If hElm.InnerText = "ログイン" Then
                hElm.InvokeMember("click")
                If WbWebWait() = False Then
                    GoTo Loop_LoginPage2
                End If
            End If
        Next

        WbWebWait()

        Try
            If InStr(WB.Web.Document.Body.InnerText, "画像認証") Then
                MsgBox("画像認証を行ってください。")
                ' This loop has no exit other than the two page texts. It polls until the
                ' logged-in top page, marked by the past-notices link, appears or the password
                ' registration page is shown.
                Do
                    WbWebWait()
                    If InStr(WB.Web.Document.Body.InnerText, "過去のお知らせはこちら") Then
                        WbWebWait()
                        GoTo Loop_LoginSB_end
                    End If
                    If InStr(WB.Web.Document.Body.InnerText, "新しいパスワードの登録") Then
                        GoTo Loop_NewPass
                    End If

                Loop
            End If

        Catch ex As Exception
            GoTo Loop_LoginPage2
        End Try

Loop_NewPass:
        ' The loop waits until the user has registered a new password and the top page is reached,
        ' then jumps to the save step.
        If InStr(WB.Web.Document.Body.InnerText, "新しいパスワードの登録") Then
            MsgBox("新しいパスワードの登録を行ってください。")
            Do
                WbWebWait()
                If InStr(WB.Web.Document.Body.InnerText, "過去のお知らせはこちら") Then
                    WbWebWait()
                    GoTo Loop_LoginSB_end
                End If
            Loop
        End If


        Try
            ' After this check both branches return without saving settings. tryAgain is reached
            ' only when reading the page body throws.
            If InStr(WB.Web.Document.Body.InnerText, "画像認証") Then
                Exit Sub
            End If
        Catch ex As Exception
            GoTo tryAgain
        End Try
        Exit Sub

tryAgain:
        ' A re-login prompt restarts the whole sequence. Wrong credentials show two messages and
        ' then fall through to the save step.
        If InStr(WB.Web.Document.Body.InnerText, "再度ログイン") Then
            GoTo Loop_LoginPage
        End If
        If InStr(WB.Web.Document.Body.InnerText, "正しくありません") Then
            MsgBox("ID、パスワードを確認してください。")
            MsgBox("プログラムは終了します。再起動の後　ID,パスワードの設定を行ってください。")

        End If
LoopStop2:
        Application.DoEvents()
Loop_LoginSB_end:
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Event-driven variant for a browser that is not visible. It checks the inputs, starts
    ''' navigation to the top page and stores the name of the next step in WebNavigate. The step is
    ''' not called here: the chain runs LoginSB2, then LoginSB3, each after a page has loaded.
    ''' </summary>
    Sub LoginSB_another()
        'visible=falseのwbで使用
        Debug.Print(WB.Web.Location.ToString)
        If Len(予約表.SBPass.Text) = 0 Or Len(予約表.SBID.Text) = 0 Then

            MsgBox("IDまたはPassが未入力です。")
            MsgBox("操作を中断します。")
            WebNavigate = ""
            LoginEnabled = False
            Exit Sub
        End If
        WB.Web.Navigate("https://salonboard.com/CLP/bt/top/")
        WebNavigate = "LoginSB2"
    End Sub
    ''' <summary>
    ''' Continues only when the top page asks for a new login. Otherwise the session is still valid,
    ''' so WebNavigate and LoginEnabled are cleared to end the chain.
    ''' </summary>
    Sub LoginSB2()
        If InStr(WB.Web.Document.Body.InnerText, "再度ログインしなおしてください") <> 0 Then
        Else
            LoginEnabled = False
            WebNavigate = ""
            Exit Sub
        End If

        My.Settings.SALONBORDPass = EncryptString(予約表.SBPass.Text, pswd1)


Loop_LoginPage2:

        WB.Web.Navigate("https://salonboard.com/login/")
        ' Navigation is only started here. The form is filled in LoginSB3 once the login page has
        ' loaded.
        WebNavigate = "LoginSB3"
        Exit Sub

    End Sub
    ''' <summary>
    ''' Fills in and submits the login form on the loaded page. It then polls with DoEvents while
    ''' the user completes an image check or a password change. The Loop_LoginSB_End label saves
    ''' settings and clears WebNavigate and LoginEnabled, which ends the chain.
    ''' </summary>
    Sub LoginSB3()
        WB.TopMost = False
        Dim resW As Integer = 0
        Dim TopMostChanged As String = ""
        Try


            With WB.Web.Document.All
                Dim el As HtmlElementCollection
                el = .GetElementsByName("userId")
                el(0).InnerText = 予約表.SBID.Text
                el = .GetElementsByName("password")
                el(0).InnerText = 予約表.SBPass.Text
                Application.DoEvents()
                Thread.Sleep(100)
            End With
        Catch ex As Exception
            WebNavigate = ""
            GoTo Loop_LoginSB_End
        End Try


        For Each hElm As HtmlElement In WB.Web.Document.GetElementsByTagName("a")
            If hElm.InnerText = "ログイン" Then
                hElm.InvokeMember("click")
                Application.DoEvents()
            End If

        Next

        ' The body is read straight after the click, with no wait, so these checks see whichever
        ' page is loaded at that moment.
        If InStr(WB.Web.Document.Body.InnerText, "画像認証") Then
            MsgBox("画像認証を行ってください。")
            Do
                Application.DoEvents()
                If InStr(WB.Web.Document.Body.InnerText, "過去のお知らせはこちら") Then
                    GoTo Loop_LoginSB_End
                End If
            Loop
        End If

        If InStr(WB.Web.Document.Body.InnerText, "新しいパスワードの登録") Then
            MsgBox("新しいパスワードの登録を行ってください。")
            Do
                Application.DoEvents()
                ' Unlike LoginSB, this loop ends on the expired-password change page rather than
                ' on the top page.
                If InStr(WB.Web.Document.Body.InnerText, "パスワード変更(有効期限切れ)") Then
                    GoTo Loop_LoginSB_End
                End If
            Loop
        End If

        Try
            If InStr(WB.Web.Document.Body.InnerText, "画像認証") Then
                Application.DoEvents()
                ' If the image check is still shown, LoginSB2 is scheduled again and the routine
                ' returns without clearing the login state.
                WebNavigate = "LoginSB2"
                Exit Sub
            Else
                Application.DoEvents()

            End If

        Catch ex As Exception
            GoTo Loop_LoginSB_Sleep
        End Try
        ' The normal path returns here without saving settings and without resetting WebNavigate
        ' or LoginEnabled.
        Exit Sub

Loop_LoginSB_Sleep:
        ' Reached only when reading the body at the image check throws. The one-second pause lets
        ' the page settle before the body is read again.
        Thread.Sleep(1000)
        Application.DoEvents()
        If InStr(WB.Web.Document.Body.InnerText, "再度ログイン") Then
            WebNavigate = "LoginSB"
        End If
LoopStop2:
        Application.DoEvents()
Loop_LoginSB_End:
        My.Settings.Save()
        WebNavigate = ""
        LoginEnabled = False
        Exit Sub


    End Sub

    ''' <summary>
    ''' Creates the reservation database for one day by copying the template files into a folder for
    ''' the year under ReservDir. MkDir failures, such as a folder that already exists, are ignored.
    ''' For example, Tuki "7" and Hi "9" produce 7-9.mdf and 7-9_log.ldf.
    ''' </summary>
    Sub 予約ファイル作成(Nen As String, Tuki As String, Hi As String)
        Try
            MkDir(ReservDir)
        Catch ex As Exception
        End Try
        ' ReservDir and OrgDir are joined by plain concatenation, so both must already end with a
        ' backslash.
        Dim NenDir As String = ReservDir & Nen & "\"
        Try
            MkDir(NenDir)
        Catch ex As Exception
        End Try

        Dim fn As String = Tuki & "-" & Hi

        Try
            ' The copy overwrites an existing file for the same day. If it fails, the log file is
            ' not copied. A failed log copy is reported but leaves the new .mdf in place.
            My.Computer.FileSystem.CopyFile(OrgDir & "Reserv_org.mdf", NenDir & fn & ".mdf", True)
        Catch ex As Exception
            Message_Show(ex.Message)
            ChkErrMess(ex.Message)
            Exit Sub
        End Try

        Try
            My.Computer.FileSystem.CopyFile(OrgDir & "Reserv_org_log.ldf", NenDir & fn & "_log.ldf", True)
        Catch ex As Exception
            Message_Show(ex.Message)
            ChkErrMess(ex.Message)
        End Try
    End Sub

End Module
