' Serves as the MDI parent window: its Load handler finds a data folder holding Candidates.mdf,
' waits while NoSQLServer is True, pre-loads the data and input forms as MDI children at positions
' derived from one another's sizes, and shows itself after カルテ表示 unless Server_Close_Flag is set.
' Connection strings are built from M_設定.SQL_FN_Dir, a database name and M_設定.SQL_FN_Ext, and
' ConnectTestSQL tries the servers listed in setSQL until one opens. A removable drive whose
' License.dat decrypts to that drive's volume serial sets SAB to False, and this check runs again
' on each device-change message. The menu handlers open other forms, set the process priority,
' start BackUp.exe, restore the data folder, or reload the T_Zip table from a CSV file. Shared
' state lives in My.Settings and M_設定, which later handlers read as Load left them.
Imports System.Deployment.Application
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.ServiceProcess
Imports System.Text
Imports System.Data.SqlClient
Imports System.Management
Imports System.Drawing.Printing

Public Class カルテ
    ''' <summary>
    ''' Declares six elements, indices 0 through 5, since a VB array bound is the upper index and
    ''' not the count.
    ''' </summary>
    Public Add(5) As String
    ''' <summary>
    ''' Flips on each TimerBrincYoyaku tick so the 予約操作 button's background alternates between two
    ''' images.
    ''' </summary>
    Private YoyakuImage As Boolean = False

    ''' <summary>
    ''' Passes each listed form, this one included, to AllCntText. Each form is reached through its
    ''' My.Forms default instance, and reading that instance creates the form if it does not exist
    ''' yet.
    ''' </summary>
    Public Sub CNTText()
        AllCntText(My.Forms.Cover)
        AllCntText(My.Forms.DataDM)
        AllCntText(My.Forms.DataJpg)
        AllCntText(My.Forms.DataMess)
        AllCntText(My.Forms.DataName)
        AllCntText(My.Forms.DataQA)
        AllCntText(My.Forms.Dataカット)
        AllCntText(My.Forms.DataカットPB)
        AllCntText(My.Forms.Dataカラー)
        AllCntText(My.Forms.Dataタイマー)
        AllCntText(My.Forms.Dataパーマ)
        AllCntText(My.Forms.Dataメモ)
        AllCntText(My.Forms.Data家族)
        AllCntText(My.Forms.Data顧客)
        AllCntText(My.Forms.Data商品)
        AllCntText(My.Forms.Data日計)
        AllCntText(My.Forms.Data履歴)
        AllCntText(My.Forms.ChgPassword)
        AllCntText(My.Forms.Inpカット)
        AllCntText(My.Forms.inpかな)
        AllCntText(My.Forms.inpカラー)
        AllCntText(My.Forms.Inpスタイル)
        AllCntText(My.Forms.inpパーマ)
        AllCntText(My.Forms.inpレジ)
        AllCntText(My.Forms.inp金種)
        AllCntText(My.Forms.inp顧客)
        AllCntText(My.Forms.Inp支出)
        AllCntText(My.Forms.inp商品)
        AllCntText(My.Forms.ChgPassword)
        AllCntText(My.Forms.Attention)
        AllCntText(My.Forms.DM)
        AllCntText(My.Forms.DM_PureView)
        AllCntText(My.Forms.ReVisitRate)
        AllCntText(My.Forms.Start)
        AllCntText(My.Forms.WB)
        AllCntText(Me)
        AllCntText(My.Forms.会計)
        AllCntText(My.Forms.予約表)
        AllCntText(My.Forms.setDM)
        AllCntText(My.Forms.setSQL)
        AllCntText(My.Forms.setカード印字)
        AllCntText(My.Forms.Setメール)
        AllCntText(My.Forms.Set口座)
        AllCntText(My.Forms.set担当者)
        AllCntText(My.Forms.Set通信設定)
        AllCntText(My.Forms.frmCaution)
        AllCntText(My.Forms.frm候補)
    End Sub

    ''' <summary>
    ''' Returns at once when FirstTime is True. Otherwise it shows a wait notice and starts
    ''' BackUp.exe from the startup folder.
    ''' </summary>
    Private Sub SetFirstTime()
        If My.Settings.FirstTime = True Then
            Return
        End If
        ' Builds one argument string from the SQL name, a space and a fixed token. The receiving
        ' program splits it at spaces, so a server name containing a space shifts the token to a
        ' later argument.
        Dim BackupDirName As String = My.Settings.SQLName + " " + "YOUR_BACKUP_KEY"
        SendMEssageToAttention("アクセスセキュリティ設定開始まで　しばらくお待ち下さい。")
        System.Diagnostics.Process.Start(Application.StartupPath + "/BackUp.exe", BackupDirName)
    End Sub
    ''' <summary>
    ''' Win32 class style that gives the window a drop shadow.
    ''' </summary>
    Private Const CS_DROPSHADOW = &H20000
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            '追加するフレームに対応したコントロールスタイルを追加する
            Dim Cp As CreateParams = MyBase.CreateParams
            ' OR keeps every class style the base already set and adds the shadow bit to them.
            Cp.ClassStyle = Cp.ClassStyle Or CS_DROPSHADOW
            Return Cp
        End Get
    End Property


    Private Sub カルテ_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Saves settings changed at run time, such as Kanakey or SQLName. Quitting through End skips
    ''' this event, so that path does not save them here.
    ''' </summary>
    Private Sub カルテ_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Save()
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' WM_DEVICECHANGE arrives when a device such as a USB stick is plugged in or removed, so
        ' the license scan runs again at that moment.
        If m.Msg = &H219 Then 'WM_DEVICECHANGE
            'USB機器が接続・取り外しされたとき
            SrchUsbDrive()
        End If
        ' Forwards every message, including the device message, so default window handling keeps
        ' working.
        MyBase.WndProc(m)
    End Sub
    ''' <summary>
    ''' The steps run in a fixed order: data folder, splash, SQL wait, child placement, pre-loading
    ''' by Show/Hide, カルテ表示, and reveal. Later steps read the sizes and shared values that earlier
    ''' steps set.
    ''' </summary>
    Public Sub カルテ_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim pswd As String = ""
        Dim Pass As String = ""
        Try
            ' Element 0 is the executable path, so element 1 is the first real argument. With no
            ' argument the index error is swallowed and Pass stays "".
            Dim cmds As String() = Environment.GetCommandLineArgs()
            Pass = cmds(1)
        Catch ex As Exception
        End Try

        If Not Pass = "YOUR_BACKUP_KEY" Then
        End If

        SetBrowserFeatureControl()
        '----------------------------------------
        Dim procs As System.Diagnostics.Process =
        System.Diagnostics.Process.GetCurrentProcess()
        ' The six entries are in rising order, and ToolStripComboBox1_TextChanged maps each text
        ' to a ProcessPriorityClass value.
        ToolStripComboBox1.Items.Add("低")
        ToolStripComboBox1.Items.Add("通常以下")
        ToolStripComboBox1.Items.Add("通常")
        ToolStripComboBox1.Items.Add("通常以上")
        ToolStripComboBox1.Items.Add("高")
        ToolStripComboBox1.Items.Add("リアルタイム")
        ' With no stored priority, setting the combo text raises TextChanged, which sets High.
        ' High is then set directly as well. A stored value is converted to the enum, and the
        ' combo text is left unchanged in that branch.
        If My.Settings.ProcessPriority = "" Then
            ToolStripComboBox1.Text = "高"
            procs.PriorityClass = ProcessPriorityClass.High
        Else
            procs.PriorityClass = My.Settings.ProcessPriority
        End If

        ' Loops until AppDir holds Candidates.mdf. An empty AppDir shows a message and goes around
        ' again, so Load goes no further until a folder with that file is chosen.
        Do
            If My.Settings.AppDir = "" Then
                SetAppDir()
            Else
            End If
            If My.Settings.AppDir = "" Then
                SendMEssageToAttention("データの位置が把握できませんでした。")
            Else
                本店ToolStripMenuItem.Text = My.Settings.AppDir
                SrchUsbDrive()
                ' The key's colors double as its state: KanaKey_Click reads Gainsboro as "off", so
                ' these two branches must set the same colors that handler sets.
                If My.Settings.Kanakey = True Then
                    KanaKey.ForeColor = Color.Black
                    KanaKey.BackColor = Color.LightYellow
                Else
                    inpかな.TopMost = False
                    Focus()
                    inpかな.Hide()
                    KanaKey.ForeColor = Color.Silver
                    KanaKey.BackColor = Color.Gainsboro
                End If
                SetDataDir()
                ' A folder without Candidates.mdf asks for a folder again, and the loop then
                ' repeats the whole check on the new AppDir.
                If File.Exists(My.Settings.AppDir + "\Candidates.mdf") = False Then
                    'デフォルトのMDFがない
                    SetAppDir()
                Else
                    Exit Do
                End If
            End If
        Loop
        本店ToolStripMenuItem.Text = My.Settings.AppDir
        Start.Show()
        ジャーナルファイル確認()
        ' DoEvents lets the Start form paint before its timer starts.
        Application.DoEvents()
        Start.Timer1.Enabled = True

        Debug.Print(M_設定.SQLName)
        ReadStuff()
        ' The next Show followed by Hide runs 予約表's and setDM's Load once now, while their Top is
        ' AllScreenMaxHeight() + 1, and 予約表's width is zero.
        Dim MxHei As Integer = AllScreenMaxHeight() + 1
        予約表.Top = MxHei
        Application.DoEvents()
        予約表.Width = 0
        Start.TopMost = False
        予約表.Show()
        予約表.Hide()
        setDM.Top = MxHei
        setDM.Show()
        setDM.Hide()

        ' Spins the message pump, keeping this form at zero size and hidden, until NoSQLServer
        ' becomes False. Only code run from that pump can clear the flag and let Load continue.
        Do Until NoSQLServer = False
            Me.Width = 0
            Me.Height = 0
            Me.Hide()
            Application.DoEvents()
        Loop
        ' A Language value that matches none of the six cases leaves Start.Mess with its previous
        ' text. Every language Select in this class behaves the same way.
        Select Case My.Settings.Language
            Case "English" : Start.Mess.Text = "SAB will be the specifications of the setting of the form."
            Case "中国" : Start.Mess.Text = "SAB将是以下形式的设定的规格。"
            Case "한국어" : Start.Mess.Text = "SAB는 양식의 제원 설정을합니다."
            Case "Deutsch" : Start.Mess.Text = "SAB werden die Spezifikationen der Einstellung der Form sein."
            Case "français" : Start.Mess.Text = "SAB seront les spécifications de la création de la forme."
            Case "日本語" : Start.Mess.Text = "フォームの諸元の設定をします。"
        End Select
        Application.DoEvents()
        Try
            ' A failure to make Cover a child is swallowed, and Load goes on.
            My.Forms.Cover.MdiParent = Me
        Catch ex As Exception
        End Try
        My.Forms.Data顧客.MdiParent = Me
        My.Forms.Data顧客.Top = 0
        My.Forms.Data顧客.Left = 0
        ' Anchors the layout. Data顧客 is 460 by 170 at the origin, so Dataタイマー starts at top 170
        ' and DataJpg at left 460.
        My.Forms.Data顧客.Size = New Size(460, 170)
        My.Forms.Data顧客.No.Text = "1"
        Application.DoEvents()
        My.Forms.Dataタイマー.MdiParent = Me
        My.Forms.Dataタイマー.Top = My.Forms.Data顧客.Height
        My.Forms.Dataタイマー.Left = 0
        My.Forms.DataJpg.MdiParent = Me
        My.Forms.DataJpg.Top = 0
        My.Forms.DataJpg.Left = My.Forms.Data顧客.Width
        My.Forms.inpレジ.MdiParent = Me
        My.Forms.Inp支出.MdiParent = Me
        My.Forms.inp金種.MdiParent = Me
        My.Forms.inpかな.MdiParent = Me

        My.Forms.Dataカット.MdiParent = Me
        My.Forms.DataカットPB.MdiParent = Me
        ' Dataカット sits below Data顧客 and Dataタイマー. For example, with a 100-pixel timer pane its top
        ' is 0 + 170 + 100 = 270, and it is 645 high.
        My.Forms.Dataカット.Top = My.Forms.Data顧客.Top +
            My.Forms.Data顧客.Height + My.Forms.Dataタイマー.Height
        My.Forms.Dataカット.Left = 0
        My.Forms.Dataカット.Height = 645
        ' Mono scales the pane up by its larger font; it is kept as wide as the customer pane above it.
        My.Forms.Dataカット.Width = My.Forms.Data顧客.Width


        My.Forms.Dataパーマ.MdiParent = Me
        dataPermTop = (My.Forms.Dataパーマ.Top =
            My.Forms.DataJpg.Height + My.Forms.Dataメモ.Height)
        dataPermLeft = (My.Forms.Dataパーマ.Left =
            My.Forms.Data顧客.Width)
        ' These are the values actually applied. For example, with DataJpg 200 high and Dataメモ 150
        ' high, Dataパーマ goes to top 350 at left 460, and its width comes from the shared
        ' dataPermWidth.
        dataPermTop = My.Forms.DataJpg.Height +
            My.Forms.Dataメモ.Height
        dataPermLeft = My.Forms.Data顧客.Width
        My.Forms.Dataパーマ.Top = dataPermTop
        My.Forms.Dataパーマ.Left = dataPermLeft
        My.Forms.Dataパーマ.Width = dataPermWidth
        My.Forms.Dataカラー.MdiParent = Me
        dataColTop = (My.Forms.Dataカラー.Top =
            My.Forms.DataJpg.Height + My.Forms.Dataメモ.Height)
        dataColLeft = (My.Forms.Dataカラー.Left =
            My.Forms.Data顧客.Width + My.Forms.Dataパーマ.Width)
        ' Dataカラー shares Dataパーマ's top and starts at its right edge. A 300-wide パーマ puts it at
        ' left 460 + 300 = 760.
        dataColTop = My.Forms.DataJpg.Height +
            My.Forms.Dataメモ.Height
        dataColLeft = My.Forms.Data顧客.Width +
            My.Forms.Dataパーマ.Width
        My.Forms.Dataカラー.Top = dataColTop
        My.Forms.Dataカラー.Left = dataColLeft
        My.Forms.Dataカラー.Width = dataColWidth
        My.Forms.Dataメモ.MdiParent = Me
        ' Dataメモ goes directly under DataJpg in the same column, so パーマ and カラー, placed from the
        ' sum of both heights, land below it.
        My.Forms.Dataメモ.Top = My.Forms.DataJpg.Height : My.Forms.Dataメモ.Left = My.Forms.Data顧客.Width
        My.Forms.DataQA.MdiParent = Me
        My.Forms.DataDM.MdiParent = Me
        My.Forms.DataDM.Top = 0
        ' The right-hand column starts at Dataメモ width plus Data顧客 width. DataDM is at its top and
        ' Data家族 below it, and Data商品 sits below both.
        My.Forms.DataDM.Left = My.Forms.Dataメモ.Width + My.Forms.Data顧客.Width
        My.Forms.Data家族.MdiParent = Me
        My.Forms.Data家族.Top = My.Forms.DataDM.Height
        My.Forms.Data家族.Left = My.Forms.Dataメモ.Width + My.Forms.Data顧客.Width
        My.Forms.Data履歴.MdiParent = Me
        My.Forms.Data履歴.Top = 0
        ' Data履歴 is one column further right, beyond DataDM's width.
        My.Forms.Data履歴.Left = My.Forms.Dataメモ.Width + My.Forms.Data顧客.Width + My.Forms.DataDM.Width
        My.Forms.Data商品.MdiParent = Me
        My.Forms.Data商品.Top = My.Forms.DataDM.Height + My.Forms.Data家族.Height
        My.Forms.Data商品.Left = My.Forms.Dataメモ.Width + My.Forms.Data顧客.Width

        My.Forms.DataName.MdiParent = Me
        ' DataName starts 4 pixels above the sum of the 履歴 and 商品 heights, so it overlaps the pane
        ' above it.
        My.Forms.DataName.Top = My.Forms.Data履歴.Height + My.Forms.Data商品.Height - 4
        My.Forms.DataName.Left = My.Forms.Dataメモ.Width + My.Forms.Data顧客.Width

        Dim tmpWidth As Integer : tmpWidth = My.Forms.DataName.Height
        ' Uses this form's height as it stands now. Width 1439 and height 895 are set only further
        ' down.
        My.Forms.DataName.Height = Me.Height - My.Forms.Data履歴.Height - My.Forms.Data商品.Height
        My.Forms.inp顧客.MdiParent = Me
        ' Each input form overlays the data form it edits, so showing it covers that pane in the
        ' same place.
        My.Forms.inp顧客.Top = My.Forms.Data顧客.Top
        My.Forms.inp顧客.Left = My.Forms.Data顧客.Left

        My.Forms.Inpカット.MdiParent = Me
        My.Forms.Inpカット.Top = My.Forms.Dataカット.Top
        My.Forms.Inpカット.Left = My.Forms.Dataカット.Left

        My.Forms.inpパーマ.MdiParent = Me
        My.Forms.inpカラー.MdiParent = Me
        My.Forms.Inpスタイル.MdiParent = Me
        My.Forms.Inpスタイル.Top = 0

        My.Forms.DataQA.Left = 0
        My.Forms.DataQA.Top = My.Forms.Data顧客.Height + My.Forms.Dataタイマー.Height

        ' The register, expense and denomination forms all take Dataカット's slot, with the same top,
        ' left 0 and the same height. The レジ and レジ締め handlers set the same geometry again after
        ' ResetMdiFrmSize.
        My.Forms.inpレジ.Top = My.Forms.Dataカット.Top
        My.Forms.inpレジ.Left = 0
        My.Forms.inpレジ.Height = My.Forms.Dataカット.Height

        My.Forms.Inp支出.Top = My.Forms.Dataカット.Top
        My.Forms.Inp支出.Left = 0
        My.Forms.Inp支出.Height = My.Forms.Dataカット.Height

        My.Forms.inp金種.Top = My.Forms.Dataカット.Top
        My.Forms.inp金種.Left = 0
        My.Forms.inp金種.Height = My.Forms.Dataカット.Height

        My.Forms.setDM.MdiParent = Me
        My.Forms.setDM.Top = My.Forms.Dataカット.Top
        My.Forms.setDM.Left = 0

        My.Forms.frm候補.MdiParent = Me

        My.Forms.set担当者.MdiParent = Me


        Top = 2 : Left = 2
        Me.Width = 1439
        Width = 1439
        Kaikei.Width = 1439
        ' The shared maximum sizes hold the same 1439 by 895 values that this form and Kaikei
        ' receive.
        MdiParentWidthMax = 1439
        Height = 895
        Me.Height = 895
        Kaikei.Height = 895
        MdiParentHeightMax = 895


        Dim rc As Rectangle = Screen.PrimaryScreen.WorkingArea
        '現在の画面全体のスクリーンショットを撮る

        '获取屏幕截图
        CaptureScreenForm(Me)

        Dim mdiClient As MdiClient = GetMdiClient(Me)
        Dim aImage As Bitmap = Nothing
        aImage = memoryImage
        Cover.PictureBox1.Image = aImage
        Cover.TopMost = True
        Me.Width = 1439
        Me.Height = 895
        ' This form ends at zero size, so Cover and Start stay the visible windows until the size
        ' is restored before 履歴呼出.
        Me.Width = 0
        Me.Height = 0
        Cover.Show()
        Application.DoEvents()
        Start.Show()
        Select Case My.Settings.Language
            Case "English" : Start.Mess.Text = "SAB will be the display of the form."
            Case "中国" : Start.Mess.Text = "SAB将是形式显示。"
            Case "한국어" : Start.Mess.Text = "SAB는 양식의 표시를합니다."
            Case "Deutsch" : Start.Mess.Text = "SAB wird die Anzeige der Form sein."
            Case "français" : Start.Mess.Text = "SAB sera l'affichage de la forme."
            Case "日本語" : Start.Mess.Text = "フォームの表示をします。"
        End Select

        ' Show followed by Hide runs each form's Load once, so later handlers find them
        ' initialized. inpかな stays shown until the reveal step hides it.
        My.Forms.set担当者.Show()
        My.Forms.set担当者.Hide()
        My.Forms.inpかな.Show()
        My.Forms.inpレジ.Show()
        My.Forms.inpレジ.Hide()
        My.Forms.Inp支出.Show()
        My.Forms.Inp支出.Hide()
        My.Forms.inp金種.Show()
        My.Forms.inp金種.Hide()
        Dim mxHeight As Integer = 0
        Dim mxWidth As Integer = 0
        mxHeight = 895
        mxWidth = 1439


        ' 予約表 goes back to AllScreenMaxHeight() + 1 with width zero while SetOrder runs. It gets
        ' its full 895 by 1439 size only after being hidden, ready for later display.
        My.Forms.予約表.Top = AllScreenMaxHeight() + 1
        Application.DoEvents()
        My.Forms.予約表.Width = 0
        My.Forms.予約表.Show()
        My.Forms.予約表.SetOrder()
        My.Forms.予約表.Hide()
        My.Forms.予約表.Height = mxHeight
        My.Forms.予約表.Width = mxWidth


        My.Forms.Data顧客.Show()
        My.Forms.Dataタイマー.Show()
        My.Forms.Dataメモ.Show()
        ' Kouho stays disabled for the rest of Load and is enabled again only when the form is
        ' revealed.
        My.Forms.DataQA.Kouho.Enabled = False
        My.Forms.DataJpg.Show()
        My.Forms.Dataカット.Show()
        My.Forms.DataカットPB.Show()
        ' DataカットPB is only loaded here. Dataカット holds its place on screen.
        My.Forms.DataカットPB.Hide()
        My.Forms.Dataパーマ.Show()
        My.Forms.Dataカラー.Show()
        My.Forms.DataDM.Show()
        My.Forms.Data家族.Show()
        My.Forms.Data商品.Show()
        My.Forms.Data履歴.Show()
        My.Forms.DataName.Show()


        Select Case My.Settings.Language
            Case "English" : Start.Mess.Text = "SAB will be the reading of the specifications."
            Case "中国" : Start.Mess.Text = "SAB将是规范的读取。"
            Case "한국어" : Start.Mess.Text = "SAB는 제원을로드합니다."
            Case "Deutsch" : Start.Mess.Text = "SAB wird das Lesen der Daten zu sein."
            Case "français" : Start.Mess.Text = "SAB sera la lecture du cahier des charges."
            Case "日本語" : Start.Mess.Text = "諸元の読み込みをします。"
        End Select

        Me.Width = 1439 : Me.Height = 895
        Application.DoEvents()

        My.Forms.Cover.Show()

        履歴呼出()
        電話履歴呼出()
        MS.Width = Me.Width
        MS.Top = TS.Height

        My.Forms.Data顧客.No.Text = "1"
        ' The form stays disabled until the reveal branch. CancelAsync only asks the Start worker
        ' to stop, and the worker sees the request through CancellationPending.
        Me.Enabled = False
        My.Forms.Start.BackgroundWorker.CancelAsync()
        My.Forms.Start.Timer1.Enabled = False


        My.Forms.Cover.Visible = True
        My.Forms.Cover.Location = New Point(0, 0)
        ' Sizes Cover to the MDI client area obtained earlier, one pixel smaller in each
        ' direction.
        My.Forms.Cover.Height = mdiClient.ClientRectangle.Height - 1
        My.Forms.Cover.Width = mdiClient.ClientRectangle.Width - 1
        Application.DoEvents()

        aImage = GaussianBlurXY(memoryImage, 1)
        Cover.PictureBox1.Image = aImage
        My.Forms.Cover.Visible = False
        My.Forms.Cover.Location = New Point(0, 0)
        Application.DoEvents()
        My.Forms.Start.Show()
        Application.DoEvents()

        カルテ表示(True)
        ' Server_Close_Flag, left by カルテ表示 and the SQL steps, decides the outcome. If it is set,
        ' only setSQL is shown and this form hides. Otherwise the form is revealed and enabled.
        If Not Server_Close_Flag = True Then
            MyBase.Show()
            My.Forms.DataQA.Kouho.Enabled = True
            My.Forms.Start.Timer1.Enabled = False
            My.Forms.inpかな.Hide()
            My.Forms.Cover.Hide()
            My.Forms.Start.TopMost = False
            My.Forms.Start.Hide()
            '入力をする
            Me.Enabled = True
            ' Only a RetryCount of exactly 6 shrinks the form to 1 by 1 and opens setSQL over it.
            If RetryCount = 6 Then
                Me.Height = 1 : Me.Width = 1
                My.Forms.DataMess.Hide()
                My.Forms.setSQL.Show()
            End If
            ' The suffix gets its value only in this branch, after カルテ表示. ChkSqlSvr and the postal
            ' import append it after a database name.
            M_設定.SQL_FN_Ext = ".mdf;Integrated Security=True;Connect Timeout=120"
        Else
            My.Forms.setSQL.Show()
            Me.Hide()
        End If

    End Sub
    ''' <summary>
    ''' Adds an Allow rule for BUILTIN\Administrators with ChangePermissions and TakeOwnership on
    ''' AppDir, then makes that group the owner. No exception is caught, so an empty AppDir
    ''' (DirectoryInfo rejects "") or missing rights fails in the caller.
    ''' </summary>
    Public Sub setAccessControl()
        Dim DirectryName As String = My.Settings.AppDir
        Dim Account As String
        Account = "BUILTIN\Administrators"
        'New DirectoryInfoオブジェクトを作成。
        Dim DirInfo As New DirectoryInfo(DirectryName)

        'AccessControlオブジェクトを取得する
        Dim AC As DirectorySecurity = DirInfo.GetAccessControl()

        '新しいFileSystemAccessRuleオブジェクトを作成する。
        Dim User As New System.Security.Principal.NTAccount(Account)
        Dim FSAR As New System.Security.AccessControl.FileSystemAccessRule(
            User,
            System.Security.AccessControl.FileSystemRights.ChangePermissions Or
            System.Security.AccessControl.FileSystemRights.TakeOwnership,
            System.Security.AccessControl.AccessControlType.Allow)
        'FileSystemAccessRuleオブジェクトを追加する
        AC.AddAccessRule(FSAR)
        ' The rule is written before the owner changes, and each change is written on its own
        ' call.
        DirInfo.SetAccessControl(AC)

        AC.SetOwner(User)
        DirInfo.SetAccessControl(AC)

    End Sub


    ''' <summary>
    ''' Tries each server name in column 2 of setSQL.DGV in row order, as a local named instance
    ''' (".\" prefix). The first name that connects is saved to My.Settings.SQLName. If none
    ''' connect, the last name tried is saved anyway. The caution log is copied to the clipboard on
    ''' both paths. With no server found, nothing is tried, saved or copied.
    ''' </summary>
    Public Sub ConnectTestSQL()
        ' j is the grid row being tried, starting at row 0.
        Dim j As Integer : j = 0
        Dim sqlSvr As String
        Select Case My.Settings.Language
            Case "English" : M_設定.Mess = "SAB is in SQL server connection settings. Please be patient."
            Case "中国" : M_設定.Mess = "SAB是SQL服务器连接设置。请耐心等待。"
            Case "한국어" : M_設定.Mess = "SAB는 SQL 서버 연결 설정 중입니다. 잠시 기다려주십시오."
            Case "Deutsch" : M_設定.Mess = "SAB ist in SQL Server-Verbindungseinstellungen. Bitte haben Sie Geduld."
            Case "français" : M_設定.Mess = "SAB est dans SQL paramètres de connexion au serveur. S'il vous plaît être patient."
            Case "日本語" : M_設定.Mess = "SQLサーバ接続設定中　しばらくお待ちください。"
        End Select
        My.Forms.DataMess.Mess2.Text = M_設定.Mess
        My.Forms.setSQL.SrchSQLSvrs()
        My.Forms.setSQL.Show()
        Refresh()
        ' No server found leaves the grid empty, and nothing to try.
        If My.Forms.setSQL.DGV.RowCount = 0 Then Exit Sub
        Do
            sqlSvr = My.Forms.setSQL.DGV(2, j).Value.ToString
            My.Forms.frmCaution.Mess.Text = My.Forms.frmCaution.Mess.Text + vbCrLf + " --- ConnectTestSQL ---"
            My.Forms.frmCaution.Mess.Text = My.Forms.frmCaution.Mess.Text + vbCrLf + "SQLName:" + sqlSvr
            Debug.Print(My.Forms.frmCaution.Mess.Text + vbCrLf + " --- ConnectTestSQL ---")
            Debug.Print(My.Forms.frmCaution.Mess.Text + vbCrLf + "SQLName:" + sqlSvr)
            ' Only the working copy gets the local-instance prefix, for example "SQLEXPRESS"
            ' becomes ".\SQLEXPRESS". My.Settings.SQLName later stores the bare name.
            M_設定.SQLName = ".\" + sqlSvr
            Select Case My.Settings.Language
                Case "English" : M_設定.Mess = "SAB is being set up SQL Server connection. Server Name:"
                Case "中国" : M_設定.Mess = "SAB正在建立的SQL Server连接。服务器名称："
                Case "한국어" : M_設定.Mess = "SAB는 SQL 서버 연결을 설정 중입니다. 서버 이름 :"
                Case "Deutsch" : M_設定.Mess = "SAB wird von SQL Server-Verbindung ein. Server Name:"
                Case "français" : M_設定.Mess = "SAB est mis en place connexion SQL Server. Nom du serveur:"
                Case "日本語" : M_設定.Mess = "SQLサーバ接続設定中　サーバー名："
            End Select
                My.Forms.DataMess.Mess2.Text = M_設定.Mess + M_設定.SQLName
                ' Ends with a backslash so a database name and the suffix can be appended, for
                ' example "Data Source=.\SQLEXPRESS;AttachDbFilename=C:\Data\".
                M_設定.SQL_FN_Dir = "Data Source=" + M_設定.SQLName +
                    ";AttachDbFilename=" + My.Settings.AppDir + "\"
                My.Forms.frmCaution.Mess.Text = My.Forms.frmCaution.Mess.Text + vbCrLf + "SQL_FN_Dir:" + M_設定.SQL_FN_Dir

            ' ChkSqlSvr reads the SQL_FN_Dir just built, so these assignments must come before the
            ' call.
            If ChkSqlSvr() Then
                My.Settings.SQLName = sqlSvr : My.Settings.Save()
                Exit Do
            Else
                j += 1
                ' An empty Then means rows remain, and the loop tries row j.
                If j < My.Forms.setSQL.DGV.RowCount Then
                Else
                    My.Settings.SQLName = sqlSvr : My.Settings.Save()
                    Clipboard.SetText(My.Forms.frmCaution.Mess.Text)
                    Exit Sub
                End If

            End If
        Loop
        Clipboard.SetText(My.Forms.frmCaution.Mess.Text)
    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns a boxed Boolean that the If in ConnectTestSQL
    ''' converts.
    ''' </summary>
    Private Function ChkSqlSvr()

        Dim SQLConnection As SqlConnection : SQLConnection = New SqlConnection
        Dim cmd As SqlCommand : cmd = New SqlCommand()

        My.Forms.Start.StartMess.Text = My.Forms.Start.StartMess.Text + vbCrLf + "--- ChkSqlSvr ---"

ChkSql:
        Try
        Catch ex As Exception
        End Try
        ' For example, SQL_FN_Dir "Data Source=.\X;AttachDbFilename=C:\Data\" gives "Data
        ' Source=.\X;AttachDbFilename=C:\Data\Account.mdf;Integrated Security=True;Connect
        ' Timeout=120".
        SQLConnection.ConnectionString = M_設定.SQL_FN_Dir + "Account" + M_設定.SQL_FN_Ext
        My.Forms.Start.StartMess.Text = My.Forms.Start.StartMess.Text + vbCrLf + "ConnectionString:" + SQLConnection.ConnectionString
        Debug.Print(SQLConnection.ConnectionString)
        Try
            SQLConnection.Open()
        Catch ex As Exception
            My.Forms.Start.StartMess.Text = My.Forms.Start.StartMess.Text + vbCrLf + "ChkSqlSvr: FALSE"
            My.Forms.Start.StartMess.Text = My.Forms.Start.StartMess.Text + vbCrLf + "エラー内容: " + ex.Message
            Debug.Print("SQL_FN_Dir: " + SQLConnection.ConnectionString)
            Debug.Print("エラー内容: " + ex.Message)
            ' An error whose message contains the post-login timeout text jumps back to the label
            ' and opens the same string again, with no limit while that error repeats. Any other
            ' error returns False.
            If InStr(ex.Message, "ログイン後フェーズの間にタイムアウト期間が過ぎました。") <> 0 Then
            Else
                SQLConnection.Close()
                Return False
            End If
            GoTo ChkSql
        End Try
        ' Server_Retry is reset to 1 only when the test connection opens.
        Server_Retry = 1
        My.Forms.Start.StartMess.Text = My.Forms.Start.StartMess.Text + vbCrLf + "ChkSqlSvr: TRUE"
        SQLConnection.Close()
        SQLConnection.Dispose()

        Return True
    End Function

    Private Sub カルテ_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd

    End Sub

    ''' <summary>
    ''' End stops the process at once. FormClosing does not run, so settings are not saved by that
    ''' handler.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles toEND.Click
        End
    End Sub


    Private Sub Min_Click(sender As Object, e As EventArgs) Handles Min.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Max_Click(sender As Object, e As EventArgs) Handles Max.Click
        ' Toggles between Maximized and Normal. When the form is minimized, neither case matches
        ' and a click does nothing.
        Select Case WindowState
            Case FormWindowState.Maximized
                Max.Text = ChrW(&HF032)
                WindowState = FormWindowState.Normal
            Case FormWindowState.Normal
                Max.Text = ChrW(&HF031)
                WindowState = FormWindowState.Maximized
        End Select
    End Sub


    Private Sub 担当名ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 担当名ToolStripMenuItem.Click

    End Sub
    Private Sub MS_ItemClicked_1(sender As Object, e As ToolStripItemClickedEventArgs)

    End Sub


    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub スタッフToolStripMenuItem_Click(sender As Object, e As EventArgs)
        My.Forms.set担当者.Show()
    End Sub

    Private Sub LblIcon_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Offers a backup first, and that handler asks its own OK/Cancel. Cancelling the exit
    ''' afterwards leaves any started BackUp.exe running.
    ''' </summary>
    Private Sub 終了ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 終了.Click, App_End.Click

        データのバックアップToolStripMenuItem_Click(Nothing, Nothing)

        Dim Msg As Integer : Msg = MsgBox("終了しますか？", MsgBoxStyle.OkCancel, CancelButton)
        If Msg = MsgBoxResult.Cancel Then Exit Sub
        ' Closes Data顧客.SP1 and saves the history and phone history before End, because End runs
        ' no further cleanup.
        My.Forms.Data顧客.SP1.Close()
        履歴保存()
        電話履歴保存()
        Dim procs As System.Diagnostics.Process = System.Diagnostics.Process.GetCurrentProcess()
        ' Drops to Idle priority just before End ends the process.
        procs.PriorityClass = System.Diagnostics.ProcessPriorityClass.Idle
        End
    End Sub

#Region "お客情報"
    Private Sub 商品管理ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 商品管理.Click
        My.Forms.inp商品.Show()
    End Sub
    Private Sub レジToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles レジ.Click
        Select Case My.Settings.Language
            Case "English" : M_設定.Mess = "Please be patient."
            Case "中国" : M_設定.Mess = "请耐心等待。"
            Case "한국어" : M_設定.Mess = "잠시 기다려주십시오."
            Case "Deutsch" : M_設定.Mess = "Bitte haben Sie Geduld."
            Case "français" : M_設定.Mess = "S'il vous plaît être patient."
            Case "日本語" : M_設定.Mess = "しばらくお待ちください。"
        End Select
        My.Forms.DataMess.Mess2.Text = M_設定.Mess
        My.Forms.DataMess.Show()
        レジ.Enabled = False
        ' Data forms are disabled and sizes reset while the register is built. Both are restored
        ' at the end of this handler.
        dataForm_Enabled_False()
        ResetMdiFrmSize()

        My.Forms.inpレジ.MdiParent = Me
        My.Forms.inpレジ.Top = My.Forms.Dataカット.Top
        My.Forms.inpレジ.Left = 0
        My.Forms.inpレジ.Height = My.Forms.Dataカット.Height
        My.Forms.inpレジ.FormBorderStyle = FormBorderStyle.None
        ' The register fills the place left of the memo pane. The width comes after the border, since
        ' Mono widens a borderless MDI child each time its border is set.
        My.Forms.inpレジ.Width = My.Forms.Dataメモ.Left
        My.Forms.inpレジ.RaitenMiraiten.Visible = False
        My.Forms.inpレジ.ToolStripCopy.Visible = True
        My.Forms.inpレジ.ToolStripGo_Zero.Visible = True

        Select Case My.Settings.Language
            Case "English" : M_設定.Mess = "checkout"
            Case "中国" : M_設定.Mess = "会计"
            Case "한국어" : M_設定.Mess = "레지"
            Case "Deutsch" : M_設定.Mess = "regi."
            Case "français" : M_設定.Mess = "Registre"
            Case "日本語" : M_設定.Mess = " レジ "
        End Select
        My.Forms.inpレジ.Theme.Text = M_設定.Mess
        My.Forms.inpレジ.Panel.Visible = True
        My.Forms.inpレジ.Panel_RaitenKaisu.Visible = False
        My.Forms.inpレジ.印字.Visible = True
        My.Forms.inpレジ.PrtOut.Visible = True
        My.Forms.inpレジ.Kok_Namae.Visible = False
        My.Forms.inpレジ.印字.BackgroundImage = My.Resources.ggray_revev
        My.Forms.inpレジ.印字.Enabled = True
        ' Overrides the height set above with Inpカット's height.
        My.Forms.inpレジ.Height = My.Forms.Inpカット.Height
        レジ表示("Account", Trim(Str(Val(My.Forms.Data顧客.No.Text))), 0)
        My.Forms.inpレジ.Show()
        ' Hides Dataカット so the register shows alone in its slot.
        My.Forms.Dataカット.Hide()
        レジ.Enabled = True
        dataForm_Enabled_True()
        My.Forms.DataMess.Hide()
    End Sub

    Private Sub 売上集計表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 売上集計表示.Click
        Select Case My.Settings.Language
            Case "English" : M_設定.Mess = "Monthly sales display"
            Case "中国" : M_設定.Mess = "月度销售展示"
            Case "한국어" : M_設定.Mess = "월별 매출 표시"
            Case "Deutsch" : M_設定.Mess = "Monatliche Verkaufsdisplay"
            Case "français" : M_設定.Mess = "Affichage des ventes mensuelles"
            Case "日本語" : M_設定.Mess = "月別売上表示"
        End Select
        ' Passes a fixed Japanese target in NextForm.Text. The localized M_設定.Mess built above is
        ' not passed.
        My.Forms.LoginForm.NextForm.Text = "月別簡易売上表示"
        My.Forms.LoginForm.Show()
    End Sub

    Private Sub 支払領収ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 支払領収.Click
        ' The title is set before Show, so it is already in place when the form appears.
        My.Forms.Inp支出.Title.Text = "領収処理"
        My.Forms.Inp支出.Show()
        ' Under Mono Show puts an MDI child that exists already first among the panes without
        ' raising its window, so BringToFront alone finds nothing to do: it goes to the back first.
        My.Forms.Inp支出.SendToBack()
        My.Forms.Inp支出.BringToFront()
    End Sub


#End Region
#Region "レジ"
    Private Sub レジ締め_Click(sender As Object, e As EventArgs) Handles レジ締め.Click
        ' Cursor.Current reverts once the message loop goes idle, so the wait cursor lasts only
        ' while this handler runs.
        Cursor.Current = Cursors.WaitCursor
        Kaikei.Enabled = False
        ResetMdiFrmSize()
        Application.DoEvents()
        日計計算(DateTime.Now.Year.ToString, DateTime.Now.Month.ToString)
        My.Forms.inp金種.Hiduke.Text = DateTime.Now.ToString("yyyy/MM/dd")
        ' Kept invisible while it is placed in Dataカット's slot, so it appears already in position
        ' when Visible is set to True.
        My.Forms.inp金種.Visible = False
        My.Forms.inp金種.Show()

        My.Forms.inp金種.Top = My.Forms.Dataカット.Top
        My.Forms.inp金種.Left = 0
        My.Forms.inp金種.Height = My.Forms.Dataカット.Height
        My.Forms.inp金種.Width = My.Forms.Data顧客.Width
        My.Forms.inp金種.TopMost = False
        My.Forms.inp金種.Visible = True
        My.Forms.inp金種.Final1.Focus()
        Kaikei.Enabled = True
    End Sub
#End Region
#Region "DM"
    Private Sub DM印刷_Click(sender As Object, e As EventArgs) Handles DM印刷.Click
        My.Forms.DM.Show()
    End Sub

    Private Sub DM印刷設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DM印刷設定.Click
        My.Forms.setDM.Top = My.Forms.Dataカット.Top
        My.Forms.setDM.Left = My.Forms.Dataカット.Left
        My.Forms.setDM.Width = My.Forms.Dataカット.Width
        My.Forms.setDM.MdiParent = Me
        My.Forms.setDM.Show()
        ' Copies the current customer's postal code, the joined city and street fields, and the
        ' name with " 様" into setDM.
        My.Forms.setDM.Zip.Text = My.Forms.Data顧客.Zip.Text
        My.Forms.setDM.Adrs.Text = My.Forms.Data顧客.市町村.Text + My.Forms.Data顧客.番地.Text
        My.Forms.setDM.Atena.Text = My.Forms.Data顧客.名前.Text + " 様"
        Application.DoEvents()
        My.Forms.setDM.Show()
    End Sub

#End Region
#Region "設定"

    Private Sub スタッフToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles スタッフ.Click
        My.Forms.set担当者.Show()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles DirectMail.Click

    End Sub

    Private Sub シリアルポートToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles シリアルポート.Click
        ' setComProp runs before Show, so the form opens with its port properties already loaded.
        My.Forms.Set通信設定.setComProp()
        My.Forms.Set通信設定.Show()
        My.Forms.Set通信設定.TopMost = True
    End Sub

#End Region
#Region "最小化・予約ボタン"
    Private Sub Minimise_Click(sender As Object, e As EventArgs) Handles Minimise.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub 月別収支表示_Click(sender As Object, e As EventArgs) Handles 月別収支表示.Click
        Select Case My.Settings.Language
            Case "English" : M_設定.Mess = "Monthly balance display"
            Case "中国" : M_設定.Mess = "每月结余显示"
            Case "한국어" : M_設定.Mess = "월별 수지 표시"
            Case "Deutsch" : M_設定.Mess = "Monatsbilanzen Display"
            Case "français" : M_設定.Mess = "Affichage mensuel de la balance"
            Case "日本語" : M_設定.Mess = "月別収支表示"
        End Select
        My.Forms.LoginForm.NextForm.Text = M_設定.Mess
        My.Forms.LoginForm.Show()
    End Sub

    Private Sub 予約操作_Click(sender As Object, e As EventArgs) Handles 予約操作.Click

        ' 予約表 is TopMost only while Cover_Show("予約表") runs and the form refreshes.
        My.Forms.予約表.TopMost = True
        Cover_Show("予約表")
        Refresh()

        My.Forms.予約表.PictureBox1.Visible = False  'パソコン(感熱紙)マーク消去
        ' Stops the blink timer and sets a third image, so the button stays steady until something
        ' enables the timer again.
        TimerBrincYoyaku.Enabled = False
        予約操作.BackgroundImage = My.Resources.ggray_revev
        My.Forms.予約表.TopMost = False
    End Sub

#End Region
#Region "顧客のファイルおよび予約のSpan更新、前機能・・・Form上にて操作"
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        ' Counts ticks since the last refresh. With Reserv_Span 5, the refresh runs on the 301st
        ' tick, when the count first exceeds 300, and the count then returns to 0.
        YoyakuSpanTime += 1
        If YoyakuSpanTime > My.Settings.Reserv_Span * 60 Then
            '予約表更新
            My.Forms.予約表.Calendar.SelectionStart = DateTime.Now.Date
            My.Forms.予約表.ReadReservData(False)
            ' True when the selected date is still today after ReadReservData, so the time check
            ' runs only for today's schedule.
            If Not (DateTime.Now.Date <> My.Forms.予約表.Calendar.SelectionStart.Date) Then
                My.Forms.予約表.時刻チェック()
            End If
            YoyakuSpanTime = 0
            My.Forms.Cover.Hide()
        End If
    End Sub
#End Region
#Region "DMを出力できる。"
    Private Sub 期間を設定して印刷ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        My.Forms.DM.Show()
    End Sub

    Private Sub このお客様_Click(sender As Object, e As EventArgs)
        My.Forms.setDM.Show()
    End Sub

    Private Sub SQLサーバToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SQLサーバ.Click
        My.Forms.setSQL.Show()
    End Sub
    Private Sub 新規修正ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 新規修正.Click
        data顧客Normal(True)
        Me.Enabled = False
        新規修正.Enabled = False
        dataForm_Enabled_False()
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        Dim ThisIsPhoneCall As Integer = 0
        My.Forms.inpレジ.Hide()
        My.Forms.inp顧客.Hide()
        ' Hide then Show brings inp顧客 up again even when it is already open.
        My.Forms.inp顧客.Show()
        未使用顧客データ検索()
        My.Forms.inp顧客.TopMost = True  'onTop
        Inp顧客MoveDwn()
        Me.Cursor = Cursors.Default
        新規修正.Enabled = True
        Me.Enabled = True
        dataForm_Enabled_True()
    End Sub
#End Region
#Region "GET PC LICENSE"
    Private Sub SrchUsbDrive()
        ' Checks only removable drives and stops at the first whose license matches. With none
        ' matching, the last drive checked sets SAB. With no removable drive, SAB and Theme stay
        ' unchanged.
        Dim allDs() As DriveInfo = DriveInfo.GetDrives
        For Each d As DriveInfo In allDs
            ' IO.DriveInfoオブジェクトの作成
            Dim drv As New System.IO.DriveInfo(d.Name)
            Dim licHit = False
            'USBメモリか調べる
            If drv.DriveType = IO.DriveType.Removable Then
                chkLicence(d.Name, licHit)
                If licHit Then
                    Exit Sub
                End If
            End If
        Next
    End Sub

    Private Sub SrchDrive()
        Dim allDs() As DriveInfo = DriveInfo.GetDrives
        For Each d As DriveInfo In allDs
            ' IO.DriveInfoオブジェクトの作成
            Dim drv As New System.IO.DriveInfo(d.Name)
            Dim licHit = False
            'USBメモリか調べる
            If drv.DriveType = IO.DriveType.Removable Or
                drv.DriveType = IO.DriveType.Removable Then
            End If
        Next
    End Sub
    Private Sub chkLicence(DriveLetter As String, ByRef Hit As Boolean)

        MaxNum = 20000
        Dim Instal As New ManagementObjectSearcher()
        ' Keeps the drive letter and colon, for example "E:\" becomes "E:", which is the form
        ' Win32_LogicalDisk uses for DeviceID.
        DriveLetter = DriveLetter.Substring(0, 2)
        Instal.Query.QueryString =
            "select * from Win32_LogicalDisk where DeviceID=" + Chr(34) + DriveLetter + Chr(34) + " "
        Dim queryCol As ManagementObjectCollection
        Try
            queryCol = Instal.Get()
        Catch ex As Exception
            ' If the WMI query fails, the method returns with Hit False and SAB unchanged.
            Exit Sub
        End Try
        Dim moItem As ManagementObject
        For Each moItem In queryCol
            If IsNothing(moItem.Properties("VolumeSerialNumber").Value) Then
            Else
                Dim ChkSerial As String = CStr(moItem.Properties("VolumeSerialNumber").Value).ToString
                Dim TextEnc As String = EncryptString(ChkSerial, pswd)
                Dim Findfile As String =
                    DriveLetter + "\" + "License.dat"
                Try
                    Dim sjs As Encoding = Encoding.GetEncoding("shift_jis")
                    ' Reads License.dat at the drive root as Shift_JIS and decrypts its first line
                    ' with pswd. A missing or empty file raises an exception that the Catch
                    ' handles like a mismatch.
                    Dim licKey() As String = File.ReadAllLines(Findfile, sjs)
                    TextEnc = licKey(0)
                    Dim readEvode As String = DecryptString(TextEnc, pswd)
                    Application.DoEvents()
                    ' A match sets Hit, clears SAB and returns. SAB_Visible runs on every outcome,
                    ' so 予約表 follows the new flag.
                    If readEvode = ChkSerial Then
                        Hit = True
                        SAB = False
                        My.Forms.予約表.SAB_Visible()
                        Theme.Text = "SalonAppliD"
                        Exit Sub
                    Else
                        SAB = True
                        My.Forms.予約表.SAB_Visible()
                        Theme.Text = "SalonAppliB"
                    End If
                Catch ex As Exception
                    SAB = True
                    My.Forms.予約表.SAB_Visible()
                    Theme.Text = "SalonAppliB"
                End Try
            End If
        Next
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles KokyakuData.Click
    End Sub

#End Region

#Region "チェックリストを表示　Class_CheckList。"
    Private Sub KanaKey_Click(sender As Object, e As EventArgs) Handles KanaKey.Click
        ' Reads the current state from the background color, as Load set it, and saves the new
        ' choice at once.
        If KanaKey.BackColor = Color.Gainsboro Then
            KanaKey.ForeColor = Color.Black
            KanaKey.BackColor = Color.LightYellow
            My.Settings.Kanakey = True
        Else
            inpかな.TopMost = False
            Focus()
            inpかな.Hide()
            KanaKey.ForeColor = Color.Silver
            KanaKey.BackColor = Color.Gainsboro
            My.Settings.Kanakey = False
        End If
        My.Settings.Save()

    End Sub
#End Region
#Region "読み込みなどのループカタログの状態で保留　今時点・・・・2015.02.02"
    ''' <summary>
    ''' Switches the data folder by starting a new instance and closing this one once the new one is
    ''' input-idle (under Mono, whose WaitForInputIdle answers False at once, once it is started).
    ''' RetryCount and NoSQLServer are reset and saved first, so the new instance starts clean.
    ''' </summary>
    Public Sub 店舗フォルダの選択_Click(sender As Object, e As EventArgs) Handles 店舗フォルダの選択.Click
        店舗フォルダの選択.Enabled = False
        ' SetAppDir runs before the restart, so the new instance reads the new folder from the
        ' saved settings.
        SetAppDir()
        SendMEssageToAttention("再起動するまでお待ちください。")
        Me.Hide()
        My.Forms.予約表.Hide()
        My.Forms.予約表.Dispose()
        RetryCount = 0 : NoSQLServer = False : My.Settings.Save()
        Dim Pross As Process
        Pross = Nothing
        Try
            Pross = Process.Start(Application.ExecutablePath)
            'アプリケーションの終了
            If Pross.WaitForInputIdle() Or Type.GetType("Mono.Runtime") IsNot Nothing Then
                Me.Close()
                Application.Exit()
            End If
        Finally
            ' Close and Dispose release only this process's handle to the new instance, which
            ' keeps running.
            If Not Pross Is Nothing Then
                Try

                    Pross.Close()
                Finally
                    Pross.Dispose()
                End Try
            End If
        End Try

    End Sub
    Private Sub 店舗名の設定ToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Tenpo_Click(sender As Object, e As EventArgs) Handles 店舗選択.Click
    End Sub

    Private Sub 郵便番号辞書ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 郵便番号辞書.Click
        Dim ofDlg As New OpenFileDialog

        'ダイアログのタイトル、表示するフィルタ等を設定する
        ofDlg.Filter = _
            "CSVファイル|*.csv;*.CSV|すべてのファイル(*.*)|*.*"

        ofDlg.FilterIndex = 1
        ofDlg.Title = "開くファイルを選択してください"
        ofDlg.RestoreDirectory = True
        If ofDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim createNewSQL_Connect As SqlConnection = New SqlConnection
            ' Every row of T_Zip in the 郵便番号 database is deleted before the import. A failed
            ' delete is ignored, and the import still runs.
            createNewSQL_Connect.ConnectionString = M_設定.SQL_FN_Dir + "郵便番号" +
                M_設定.SQL_FN_Ext : Dim createNewSQL_Command As SqlCommand
            'T_zip消去
CONNECT: Try
                createNewSQL_Connect.Open()
            Catch ex As Exception
                ChkErrMess(ex.Message)
                Message_Show(ex.Message)
                ChkSql()
                Application.DoEvents()
                ' After any open error, the message is shown, ChkSql runs and the open is tried
                ' again, with no limit.
                GoTo CONNECT
            End Try
            createNewSQL_Command = New SqlCommand()
            createNewSQL_Command.Connection = createNewSQL_Connect
            createNewSQL_Command.CommandText = "DELETE FROM T_Zip"
            Try
                createNewSQL_Command.ExecuteScalar()
            Catch ex As Exception
            End Try
            createNewSQL_Connect.Close()

' A closed connection can take a connection string again and reopen for the insert phase.
CONNECT1:   createNewSQL_Connect.ConnectionString = M_設定.SQL_FN_Dir + "郵便番号" +
                M_設定.SQL_FN_Ext
            Try
                createNewSQL_Connect.Open()
            Catch ex As Exception
                ChkErrMess(ex.Message)
                Message_Show(ex.Message)
                ChkSql()
                Application.DoEvents()
                GoTo CONNECT1
            End Try



            ' HasFieldsEnclosedInQuotes defaults to True, so commas inside quoted fields do not
            ' split a field.
            Dim parser As New Microsoft.VisualBasic.FileIO.TextFieldParser( _
                ofDlg.FileName, _
                Encoding.GetEncoding("Shift_JIS"))

            parser.TextFieldType = FileIO.FieldType.Delimited
            parser.SetDelimiters(",")
            My.Forms.DataMess.Mess1.Text = "郵便番号辞書の構成中"
            My.Forms.DataMess.Show()
            My.Forms.DataMess.Timer.Enabled = True
            Dim Count As Long = 0
            Dim mangaInsert As New SqlCommand
            mangaInsert.Connection = createNewSQL_Connect
            While Not parser.EndOfData


                My.Forms.DataMess.Mess1.Text = "郵便番号辞書の構成中 " +
     "数分お待ちください。"
                ' DoEvents on each row keeps the window responsive during the import, and other
                ' handlers can run mid-import.
                Application.DoEvents()
                Dim rows As String() = parser.ReadFields '１行読込
                Dim ColCnt As String = "values (@Zip , @Col6 , @Col7 , @Col8)"
                mangaInsert.CommandText = "INSERT INTO T_zip " + ColCnt
                ' The same command object is reused for every row. Clearing the parameters stops
                ' AddWithValue from adding a second set of the same names.
                mangaInsert.Parameters.Clear()
                ' Takes zero-based fields 2, 6, 7 and 8. A row with fewer than nine fields raises
                ' an index error, and only the insert is inside the Try.
                mangaInsert.Parameters.AddWithValue("@Zip", rows(2))
                mangaInsert.Parameters.AddWithValue("@Col6", rows(6))
                mangaInsert.Parameters.AddWithValue("@Col7", rows(7))
                mangaInsert.Parameters.AddWithValue("@Col8", rows(8))

                Try
                    ' A failed insert shows its message and the loop moves on to the next row.
                    mangaInsert.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try
            End While
        End If
        ' Runs when the dialog is cancelled as well, resetting DataMess either way.
        My.Forms.DataMess.Hide()
        My.Forms.DataMess.Timer.Enabled = False
        My.Forms.DataMess.Mess1.Text = ""
    End Sub

    Private Sub データフォルダの変更ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        SetAppDir()
    End Sub

    Private Sub 本店ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 本店ToolStripMenuItem.Click

    End Sub

    Private Sub バックアップフォルダの設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バックアップフォルダの設定.Click
        SetBackUpDir()
    End Sub

#End Region

#Region "8766 DataBackup Start"
    Public Function SrchService()

        Dim ServiceNames = ""

        ' 全サービスを列挙する
        Dim sControllers() As ServiceController =
            System.ServiceProcess.ServiceController.GetServices()

        ' sControllersからServiceControllerオブジェクトが繰り返し取得される
        Dim sCtrl As ServiceController : sCtrl = Nothing
        ' Returns the ServiceName of the service whose display name is exactly "SQL Server
        ' (SQLEXPRESS)". The last match wins, and with no match it returns "".
        For Each sCtrl In sControllers
            If sCtrl.DisplayName = "SQL Server (SQLEXPRESS)" Then
                ServiceNames = sCtrl.ServiceName
            End If
        Next

        Return ServiceNames

    End Function
    Public Sub データのバックアップToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles データのバックアップ.Click
        Dim Msg As String
        Msg = "バックアップディレクトリの位置" + vbCrLf +
            My.Settings.BackUpDir + vbCrLf +
            "データのバックアップを行いますか？"
        Dim ResultOk As MsgBoxResult = MsgBox(Msg, MsgBoxStyle.OkCancel)

        If ResultOk = MsgBoxResult.Cancel Then Exit Sub
        Dim AppSetUpDir As String = My.Settings.AppDir
        Dim BackupDir As String = My.Settings.BackUpDir
        Dim SQLName As String = My.Settings.SQLName
        ' SQL name, AppDir, BackUpDir and a token go into one string separated by spaces, so a
        ' path containing a space splits into more arguments at the receiver.
        Dim BackupDirName As String = My.Settings.SQLName + " " + My.Settings.AppDir + " " + My.Settings.BackUpDir + " " + "YOUR_BACKUP_KEY"

        SendMEssageToAttention("バックアップ開始まで　しばらくお待ち下さい。")
        ' Like SetFirstTime, this starts BackUp.exe from Application.StartupPath. Not there (as
        ' under Mono): the error goes to the error output and the caller (終了) goes on.
        Try
            System.Diagnostics.Process.Start(Application.StartupPath + "/BackUp.exe", BackupDirName)
        Catch ex As System.ComponentModel.Win32Exception
            Console.Error.WriteLine(ex)
        End Try

    End Sub

    Private Sub ToolStripMenuItem2_Click_1(sender As Object, e As EventArgs) Handles 設定.Click

    End Sub

    ''' <summary>
    ''' Restore deletes AppDir completely before copying RestoreDir over it. A copy that is
    ''' cancelled (DoNothing) or fails leaves AppDir empty or partly filled. Both the completion
    ''' message and SetAppDir run on every path past the confirmations, including when no backup
    ''' folder is set, but not when the backup folder to copy is cancelled or refused: that ends
    ''' it before AppDir is deleted.
    ''' </summary>
    Private Sub リストアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles リストア.Click
        Dim Msg As Integer : Msg = 0
        Dim MSgbox1 As String
        Select Case My.Settings.Language
            Case "English" : Msg = MsgBox("It will stop the database.", MsgBoxStyle.OkCancel)
            Case "中国" : Msg = MsgBox("它将停止数据库。", MsgBoxStyle.OkCancel)
            Case "한국어" : Msg = MsgBox("데이터베이스를 중지합니다.", MsgBoxStyle.OkCancel)
            Case "Deutsch" : Msg = MsgBox("Es wird auf die Datenbank zu stoppen.", MsgBoxStyle.OkCancel)
            Case "français" : Msg = MsgBox("Il va arrêter la base de données.", MsgBoxStyle.OkCancel)
            Case "日本語" : Msg = MsgBox("データベースを停止します。", MsgBoxStyle.OkCancel)
        End Select
        MSgbox1 = M_設定.Mess
        ' If the language matches no case, Msg stays 0, which is not Cancel (2), so the restore
        ' continues without this confirmation.
        If Msg = MsgBoxResult.Cancel Then Exit Sub

        Select Case My.Settings.Language
            Case "English" : M_設定.Mess = "Copy data from the backup folder." + vbCrLf + "If you perform a restore, the current data is rewritten to backup data" + vbCrLf + "Please click the OK on that you understand that it will not be undone."
            Case "中国" : M_設定.Mess = "从备份文件夹中复制数据。" + vbCrLf + "如果你执行恢复，目前的数据被改写成备份数据" + vbCrLf + "请你明白，它不会被撤消上就OK了。"
            Case "한국어" : M_設定.Mess = "데이터를 백업 폴더에서 복사합니다." + vbCrLf + "복원을 실행하면 현재 데이터가 백업 데이터로 재 작성" + vbCrLf + "돌이킬 수 없게되는 것을 양해 한 후 OK를 클릭하십시오."
            Case "Deutsch" : M_設定.Mess = "Kopieren von Daten aus dem Backup-Ordner." + vbCrLf + "Wenn Sie eine Wiederherstellung, werden die aktuellen Daten auf Backup-Daten umgeschrieben" + vbCrLf + "Bitte klicken Sie auf den OK auf, dass Sie verstehen, dass es nicht rückgängig machen."
            Case "français" : M_設定.Mess = "Copier des données à partir du dossier de sauvegarde." + vbCrLf + "Si vous effectuez une restauration, les données actuelles sont réécrit pour les données de sauvegarde" + vbCrLf + "S'il vous plaît cliquer sur OK sur que vous comprenez que ce ne sera pas annulée."
            Case "日本語" : M_設定.Mess = "データをバックアップフォルダからコピーします。 " +
                vbCrLf +
                "リストアを実行した場合、現在のデータがバックアップデータに書き換えられ" + vbCrLf + "元に戻せなくなることを了承した上で　OKをクリックしてください。"
        End Select

        Msg = MsgBox(M_設定.Mess, MsgBoxStyle.OkCancel)
        If Msg = MsgBoxResult.Cancel Then
            Select Case My.Settings.Language
                Case "English" : M_設定.Mess = "Restore was aborted."
                Case "中国" : M_設定.Mess = "恢复被中止。"
                Case "한국어" : M_設定.Mess = "복원이 중단되었습니다."
                Case "Deutsch" : M_設定.Mess = "Wiederherstellung wurde abgebrochen."
                Case "français" : M_設定.Mess = "Restaurer a été abandonnée."
                Case "日本語" : M_設定.Mess = "リストアは中止されました。"
            End Select
            MsgBox(M_設定.Mess, MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Dim SCtl As New ServiceController("MSSQL$" + M_設定.SqlServiceName)

        If Len(My.Settings.BackUpDir) <> 0 Then
            Application.DoEvents()
            Try
            Catch ex As Exception
                ChkErrMess(ex.Message)
                SendMEssageToAttention(ex.Message)
            End Try
            Application.DoEvents()

            SetRestrDir()
            ' An empty RestoreDir ends the handler here, before AppDir is deleted.
            If M_設定.RestoreDir = "" Then Exit Sub
            DeleteDirectory(My.Settings.AppDir)
            ' AllDialogs shows the shell's progress and error dialogs during the copy.
            My.Computer.FileSystem.CopyDirectory(M_設定.RestoreDir, My.Settings.AppDir, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
            Try
            Catch ex As Exception
                ChkErrMess(ex.Message)
                SendMEssageToAttention(ex.Message)
            End Try
        Else
            Select Case My.Settings.Language
                Case "English" : M_設定.Mess = "Please set the backup folder."
                Case "中国" : M_設定.Mess = "请设定备份文件夹。"
                Case "한국어" : M_設定.Mess = "백업 폴더를 설정하십시오."
                Case "Deutsch" : M_設定.Mess = "Bitte stellen Sie den Backup-Ordner."
                Case "français" : M_設定.Mess = "S'il vous plaît régler le dossier de sauvegarde."
                Case "日本語" : M_設定.Mess = "バックアップフォルダを設定してください。"
            End Select
            MsgBox(M_設定.Mess, MsgBoxStyle.OkOnly)
            バックアップフォルダの設定ToolStripMenuItem_Click(Nothing, Nothing)
        End If
        Select Case My.Settings.Language
            Case "English" : M_設定.Mess = "Restore has ended."
            Case "中国" : M_設定.Mess = "恢复已经结束。"
            Case "한국어" : M_設定.Mess = "복원이 완료되었습니다."
            Case "Deutsch" : M_設定.Mess = "Wiederherstellung beendet ist."
            Case "français" : M_設定.Mess = "Restaurer a pris fin."
            Case "日本語" : M_設定.Mess = "リストアが終了しました。"
        End Select

        MsgBox(M_設定.Mess, MsgBoxStyle.OkOnly)

        ' SetAppDir runs again after the restore, so the folder setting can be confirmed against
        ' the restored data.
        SetAppDir()

    End Sub

    Private Sub 顧客カード印字ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 顧客カード印字.Click
        My.Forms.setカード印字.Show()
        My.Forms.setカード印字.TopMost = True
    End Sub

    Private Sub 店舗名の設定ToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles 店舗名の設定.Click

    End Sub

    Private Sub Theme_Click(sender As Object, e As EventArgs) Handles Theme.Click
        SrchUsbDrive()
    End Sub

    Private Sub JAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JAToolStripMenuItem.Click

    End Sub

    Private Sub 直接発行ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 直接発行ToolStripMenuItem.Click
        ' Saves setDM's geometry, then moves it past the primary screen's right edge at zero size
        ' for the Show and Hide. Top is not saved because it is not changed.
        Dim Lft As Integer = My.Forms.setDM.Left
        Dim Hegt As Integer = My.Forms.setDM.Height
        Dim Wdth As Integer = My.Forms.setDM.Width
        My.Forms.setDM.Left = Screen.PrimaryScreen.Bounds.Width + 10
        My.Forms.setDM.Height = 0
        My.Forms.setDM.Width = 0
        Application.DoEvents()
        My.Forms.setDM.Show()
        My.Forms.setDM.Hide()
        My.Forms.setDM.Zip.Text = My.Forms.Data顧客.Zip.Text
        My.Forms.setDM.Adrs.Text = My.Forms.Data顧客.市町村.Text + My.Forms.Data顧客.番地.Text
        My.Forms.setDM.Atena.Text = My.Forms.Data顧客.名前.Text + " 様"
        ' Prints the current customer's DM and records it with IncDM("手動発行"). The geometry is
        ' restored afterwards, and focus returns to the customer number.
        My.Forms.setDM.PrintOut()
        IncDM("手動発行")
        My.Forms.setDM.Left = Lft
        My.Forms.setDM.Height = Hegt
        My.Forms.setDM.Width = Wdth
        My.Forms.Data顧客.No.Focus()
    End Sub

    Private Sub ToolStripComboBox1_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox1.Click

    End Sub

    Private Sub ToolStripComboBox1_TextChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox1.TextChanged
        Dim procs As System.Diagnostics.Process =
        System.Diagnostics.Process.GetCurrentProcess()
        ' Each known text sets its class, and any other text leaves the priority unchanged. The
        ' choice is not written to My.Settings.ProcessPriority here. Windows grants High instead
        ' of RealTime when the process lacks the privilege for real time.
        If ToolStripComboBox1.Text = "低" Then
            procs.PriorityClass = ProcessPriorityClass.Idle
        End If
        If ToolStripComboBox1.Text = "通常以下" Then
            procs.PriorityClass = ProcessPriorityClass.BelowNormal
        End If
        If ToolStripComboBox1.Text = "通常" Then
            procs.PriorityClass = ProcessPriorityClass.Normal
        End If
        If ToolStripComboBox1.Text = "通常以上" Then
            procs.PriorityClass = ProcessPriorityClass.AboveNormal
        End If
        If ToolStripComboBox1.Text = "高" Then
            procs.PriorityClass = ProcessPriorityClass.High
        End If
        If ToolStripComboBox1.Text = "リアルタイム" Then
            procs.PriorityClass = ProcessPriorityClass.RealTime
        End If

    End Sub
#End Region

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

    End Sub

    Private Sub TimerBrincYoyaku_Tick(sender As Object, e As EventArgs) Handles TimerBrincYoyaku.Tick
        ' Each tick shows one image and flips the flag, so the two images alternate at the timer's
        ' interval.
        If YoyakuImage = True Then
            予約操作.BackgroundImage = My.Resources.pgray
            YoyakuImage = Not YoyakuImage
        Else
            予約操作.BackgroundImage = My.Resources.LightGrayBlue
            YoyakuImage = Not YoyakuImage
        End If

    End Sub

    Private Sub データ操作_Click(sender As Object, e As EventArgs) Handles データ操作.Click

    End Sub

    Private Sub 月別売上表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 月別売上表示ToolStripMenuItem.Click
        Select Case My.Settings.Language
            Case "English" : M_設定.Mess = "Monthly sales display"
            Case "中国" : M_設定.Mess = "月度销售展示"
            Case "한국어" : M_設定.Mess = "월별 매출 표시"
            Case "Deutsch" : M_設定.Mess = "Monatliche Verkaufsdisplay"
            Case "français" : M_設定.Mess = "Affichage des ventes mensuelles"
            Case "日本語" : M_設定.Mess = "月別売上表示"
        End Select
        ' Like 売上集計表示, this passes a fixed Japanese target rather than the localized M_設定.Mess.
        My.Forms.LoginForm.NextForm.Text = "月別売上表示"
        My.Forms.LoginForm.Show()
    End Sub

    Private Sub カルテ_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub

    Private Sub カルテ_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
    End Sub
End Class
