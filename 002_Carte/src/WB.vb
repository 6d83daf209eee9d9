' Hosts the Web browser control in a form that keeps matching the カルテ form's position and size,
' and drives step-by-step page automation from its DocumentCompleted handler. After each page
' loads, the shared WebNavigate value picks the next step: a 予約表 login method, or this form's
' LoginSB2 or LoginSB3. A page whose text contains the error phrase sets WebErr instead.
' WebDocumentCompleted and the TimDocumentComp timer signal that a load has finished. AllFormMin
' separately sends a Windows-key shortcut through SendInput while the other forms are hidden.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.HtmlDocument
Imports System.Windows.Forms.HtmlElement
Public Class WB
    ''' <summary>
    ''' Mirrors the Win32 INPUT record, where type at offset 0 says which of the three overlapping
    ''' payloads at offset 4 is in use.
    ''' </summary>
    <StructLayout(LayoutKind.Explicit)>
    Private Structure INPUT
        <FieldOffset(0)>
        Public type As Integer

        <FieldOffset(4)>
        Public mi As MOUSEINPUT

        <FieldOffset(4)>
        Public ki As KEYBDINPUT

        <FieldOffset(4)>
        Public hi As HARDWAREINPUT
    End Structure

    Private Structure MOUSEINPUT
        Public dx As Integer
        Public dy As Integer
        Public mouseData As Integer
        Public dwFlags As Integer
        Public time As Integer
        Public dwExtraInfo As Integer
    End Structure

    Private Structure KEYBDINPUT
        Public wVk As Short
        Public wScan As Short
        Public dwFlags As Integer
        Public time As Integer
        Public dwExtraInfo As Integer
    End Structure

    Private Structure HARDWAREINPUT
        Public uMsg As Integer
        Public wParamL As Short
        Public wParamH As Short
    End Structure

    Public Delegate Sub HtmlElementErrorEventHandler(ByVal sender As Object, ByVal e As HtmlElementErrorEventArgs)

    ''' <summary>
    ''' pInputs is passed ByRef, so passing inp(i) with a count of 1 sends just that one event, and
    ''' cbsize must be the marshalled size of one INPUT.
    ''' </summary>
    Private Declare Sub SendInput Lib "user32.dll" (ByVal nInputs As Integer, ByRef pInputs As INPUT, ByVal cbsize As Integer)
    ''' <summary>
    ''' With map type 0, the virtual-key code is translated to its scan code, which is stored in
    ''' wScan next to wVk.
    ''' </summary>
    Private Declare Function MapVirtualKey Lib "user32.dll" Alias "MapVirtualKeyA" (ByVal wCode As Integer, ByVal wMapType As Integer) As Integer
    Private Const INPUT_MOUSE = 0
    Private Const INPUT_KEYBOARD = 1
    Private Const INPUT_HARDWARE = 2

    Private Const MOUSEEVENTF_MOVE = &H1
    Private Const MOUSEEVENTF_ABSOLUTE = &H8000
    ' マウス操作用API.
    Private Const MOUSEEVENTF_LEFTDOWN = &H2
    Private Const MOUSEEVENTF_LEFTUP = &H4
    Private Const MOUSEEVENTF_RIGHTDOWN = &H8
    Private Const MOUSEEVENTF_RIGHTUP = &H10
    Private Const MOUSEEVENTF_MIDDLEDOWN = &H20
    Private Const MOUSEEVENTF_MIDDLEUP = &H40
    Private Const MOUSEEVENTF_WHEEL = &H800
    Private Const WHEEL_DELTA = 120

    Private Const KEYEVENTF_KEYDOWN = &H0

    Private Const KEYEVENTF_KEYUP = &H2

    Private Const KEYEVENTF_EXTENDEDKEY = &H1

    Private Const VK_SHIFT = &H10

    Private Const VK_LWIN = &H5B

    Private Const VK_RWIN = &H5C

    Private Sub SupressScriptErrors()
        If Web.Document Is Nothing = False Then Dim NonVisualWindow = Web.Document.Window
    End Sub
    ''' <summary>
    ''' This form becomes topmost over カルテ's area, and カルテ and 予約表 are hidden before the keystrokes
    ''' are sent, then shown again only after all four events have gone out.
    ''' </summary>
    Public Sub AllFormMin()

        Me.Visible = True
        Me.TopMost = True
        Me.Top = カルテ.Top
        Me.Left = カルテ.Left
        Me.Width = カルテ.Width
        Me.Height = カルテ.Height

        カルテ.Visible = False
        予約表.Visible = False
        Application.DoEvents()


        ' The events run in press order: Windows key down, key &H4D down, key &H4D up, Windows key
        ' up, so the Windows key stays held while the other key is pressed.
        Dim inp(3) As INPUT
        Dim i% = 0
        inp(i).type = INPUT_KEYBOARD
        inp(i).ki.wVk = VK_LWIN
        inp(i).ki.wScan = CShort(MapVirtualKey(inp(i).ki.wVk, 0))
        inp(i).ki.dwFlags = KEYEVENTF_KEYDOWN Or KEYEVENTF_EXTENDEDKEY
        inp(i).ki.dwExtraInfo = 0
        inp(i).ki.time = 0

        inp(1).type = INPUT_KEYBOARD
        inp(1).ki.wVk = &H4D
        inp(1).ki.wScan = CShort(MapVirtualKey(inp(1).ki.wVk, 0))
        inp(1).ki.dwFlags = KEYEVENTF_KEYDOWN Or KEYEVENTF_EXTENDEDKEY
        inp(1).ki.dwExtraInfo = 0
        inp(1).ki.time = 0

        inp(2).type = INPUT_KEYBOARD
        inp(2).ki.wVk = &H4D
        inp(2).ki.wScan = CShort(MapVirtualKey(inp(2).ki.wVk, 0))
        inp(2).ki.dwFlags = KEYEVENTF_KEYUP Or KEYEVENTF_EXTENDEDKEY
        inp(2).ki.dwExtraInfo = 0
        inp(2).ki.time = 0

        inp(3).type = INPUT_KEYBOARD
        inp(3).ki.wVk = VK_LWIN
        inp(3).ki.wScan = CShort(MapVirtualKey(inp(3).ki.wVk, 0))
        inp(3).ki.dwFlags = KEYEVENTF_KEYUP Or KEYEVENTF_EXTENDEDKEY
        inp(3).ki.dwExtraInfo = 0
        inp(3).ki.time = 0

        ' Each event is sent on its own with a one-second pause, so the loop blocks the UI thread
        ' for about four seconds, and DoEvents lets pending messages run between events.
        For i = 0 To 3
            SendInput(1, inp(i), Marshal.SizeOf(inp(i)))
            Application.DoEvents()
            Threading.Thread.Sleep(1000)
        Next

        カルテ.Visible = True
        予約表.Visible = True
    End Sub


    Dim WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    ' ウェブブラウザのコントローラ
    WithEvents WebBrowerCtrl As WebBrowserController

    ''' <summary>
    ''' Read when the window handle is created, so the shadow style is fixed at creation.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' この定数
            Const CS_DROPSHADOW As Integer = &H20000

            ' クラススタイルに影(ドロップシャドウ)効果を追加
            Dim cp As CreateParams = MyBase.CreateParams
            With cp
                .ClassStyle = .ClassStyle Or CS_DROPSHADOW
            End With

            Return cp
        End Get
    End Property

    ' ウィンドウ関連メソッド

    Private Sub WB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Matches カルテ's bounds before showing, then wraps the Web control in a
        ' WebBrowserController whose ShowMessage event is handled below.
        Me.Top = カルテ.Top
        Me.Left = カルテ.Left
        Me.Width = カルテ.Width
        Me.Height = カルテ.Height
        ' ウェブブラウザ コントローラの起動
        WebBrowerCtrl = New WebBrowserController(Me.Web)
        ' Stops script error dialogs from pages from interrupting automated navigation.
        Web.ScriptErrorsSuppressed = True
        Me.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Re-aligns with カルテ on every activation and assigns a new controller for the same Web
    ''' control, and the WithEvents field moves the ShowMessage handler to the new instance.
    ''' </summary>
    Private Sub WB_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Me.Top = カルテ.Top
        Me.Left = カルテ.Left
        Me.Width = カルテ.Width
        Me.Height = カルテ.Height
        'ウェブブラウザのコントローラ
        WebBrowerCtrl = New WebBrowserController(Me.Web)
        Me.Show()
    End Sub


    ''' <summary>
    ''' Answers every page message with Ok and marks it handled, whatever its content, so the Cancel
    ''' starting value is always overwritten.
    ''' </summary>
    Private Sub WebBrowerCtrl_ShowMessage( _
        ByVal sender As Object, _
        ByVal e As WebBrowserController.ShowMessageEventArgs _
    ) Handles WebBrowerCtrl.ShowMessage
        'ボタンの状態を示す定数
        Dim btn As MsgBoxResult = MsgBoxResult.Cancel

        btn = MsgBoxResult.Ok

        e.Result = btn
        e.Handled = True
    End Sub

    Private Sub Web_DocumentCompleted(sender As Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Web.DocumentCompleted
        ' Set before any check, so completion is signalled even when the error branch exits early.
        WebDocumentCompleted = True
        TimDocumentComp.Enabled = True

        Me.Top = カルテ.Top
        Me.Left = カルテ.Left
        Me.Width = カルテ.Width
        Me.Height = カルテ.Height
        Try
            ' InStr returns the match position, so any nonzero result is treated as True. On a
            ' match, WebErr becomes 1 and the dispatch is skipped. An exception here, such as a
            ' missing Body, is swallowed and the dispatch still runs.
            If InStr(Web.Document.Body.InnerText, "エラーが発生しました") Then
                WebErr = 1
                Exit Sub
            End If
        Catch ex As Exception

        End Try

        Debug.WriteLine("navigating : " & e.Url.ToString())
        TimDocumentComp.Enabled = True
        Application.DoEvents()

        ' WebNavigate names the next automation step, and each login case runs it and then yields
        ' for 100 ms. RESERVA_YoyakuFuka and the empty value only wait, for 1000 and 100 ms. Any
        ' other value does nothing.
        Select Case WebNavigate
            Case "LoginRESERVA2"
                予約表.LoginRESERVA2()
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            Case "LoginRESERVA3"
                予約表.LoginRESERVA3()
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            Case "LoginRESERVA4"
                予約表.LoginRESERVA4()
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            Case "RESERVA_YoyakuFuka"
                Application.DoEvents()
                Threading.Thread.Sleep(1000)
            Case "LoginSB2"
                LoginSB2()
                Application.DoEvents()
                Threading.Thread.Sleep(100)

            Case "LoginSB3"
                LoginSB3()
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            Case ""
                Application.DoEvents()
                Threading.Thread.Sleep(100)
        End Select

        Debug.Print(DateTime.Now.TimeOfDay.ToString + " " + WebNavigate)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' After Dispose this instance cannot be shown again, so reopening the form needs a new WB.
    ''' </summary>
    Private Sub Close_Click(sender As Object, e As EventArgs) Handles frmClose.Click
        Me.Hide()
        Me.Dispose()

    End Sub

    Private Sub Minimise_Click(sender As Object, e As EventArgs) Handles Minimise.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub Web_Navigated(sender As Object, e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles Web.Navigated

    End Sub
    ''' <summary>
    ''' While the timer is enabled, each tick sets WebDocumentCompleted back to True.
    ''' </summary>
    Private Sub TimDocumentComp_Tick(sender As Object, e As EventArgs) Handles TimDocumentComp.Tick
        WebDocumentCompleted = True
    End Sub
End Class
