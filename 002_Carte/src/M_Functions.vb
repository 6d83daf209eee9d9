' Gathers general helpers for the forms of this program: a Windows token query and a "runas"
' launch for elevation, reflection and recursive walks over WinForms control trees, file and
' folder utilities, a two-pass alpha-weighted Gaussian blur, form capture and landscape printing,
' a shell-command runner, a customer-name lookup in SQL Server, and millimetre text drawing that
' behaves the same on Windows and Mono. PrintForm, CaptureControl and PrintDocument1_PrintPage
' share the module field memoryImage, so the image must be captured before printing starts and
' disposed only after printing ends. The other helpers keep no state between calls.
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Module M_Functions
    'GetTokenInformation関数のTokenInformationClass引数に指定する値
    Public Enum TOKEN_INFORMATION_CLASS As Integer
        ''' <summary>
        ''' Only the first member has an explicit value and the rest count up by one, so
        ''' TokenElevationType comes out as 18. Inserting, removing or reordering a member changes
        ''' every later value passed to GetTokenInformation.
        ''' </summary>
        TokenUser = 1
        TokenGroups
        TokenPrivileges
        TokenOwner
        TokenPrimaryGroup
        TokenDefaultDacl
        TokenSource
        TokenType
        TokenImpersonationLevel
        TokenStatistics
        TokenRestrictedSids
        TokenSessionId
        TokenGroupsAndPrivileges
        TokenSessionReference
        TokenSandBoxInert
        TokenAuditPolicy
        TokenOrigin
        ''' <summary>
        ''' GetTokenElevationType passes this member, so its position in the list must stay fixed.
        ''' </summary>
        TokenElevationType
        TokenLinkedToken
        TokenElevation
        TokenHasRestrictions
        TokenAccessInformation
        TokenVirtualizationAllowed
        TokenVirtualizationEnabled
        TokenIntegrityLevel
        TokenUIAccess
        TokenMandatoryPolicy
        TokenLogonSid
        MaxTokenInfoClass
    End Enum

    'ユーザーの昇格情報
    Public Enum TOKEN_ELEVATION_TYPE As Integer
        ''' <summary>
        ''' These values are what GetTokenInformation writes back for the elevation class: 1
        ''' default, 2 full and 3 limited.
        ''' </summary>
        TokenElevationTypeDefault = 1
        TokenElevationTypeFull
        TokenElevationTypeLimited
    End Enum

    '印刷
    Private memoryImage As Bitmap
    ''' <summary>
    ''' GDI raster operation for BitBlt that copies the source pixels straight to the destination.
    ''' </summary>
    Private Const SRCCOPY As Integer = &HCC0020

    'GetTokenInformation関数
    '現在のユーザーに関する情報を取得する
    <DllImport("advapi32.dll", EntryPoint:="GetTokenInformation", SetLastError:=True)>
    Public Function GetTokenInformation(
        ByVal TokenHandle As System.IntPtr,
        ByVal TokenInformationClass As TOKEN_INFORMATION_CLASS,
        ByVal TokenInformation As System.IntPtr,
        ByVal TokenInformationLength As UInt32,
        ByRef ReturnLength As UInt32) As Boolean
    End Function

    <DllImport("User32.dll", EntryPoint:="PrintWindow")>
    Private Function PrintWindow(ByVal hwnd As IntPtr, ByVal hDC As IntPtr, ByVal nFlags As Integer) As Boolean
    End Function

    ''' <summary>
    ''' CaptureControl uses this to copy a window's screen pixels into the device context of an
    ''' in-memory bitmap.
    ''' </summary>
    <DllImport("gdi32.dll", EntryPoint:="BitBlt")>
    Private Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer,
        ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr,
        ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    End Function

    'ユーザーの昇格情報を取得する
    Public Function GetTokenElevationType() As TOKEN_ELEVATION_TYPE
        ' When the OS check fails or the API call fails, elvType keeps its Default value, so
        ' callers get Default rather than an exception.
        Const TokenElevationType As TOKEN_INFORMATION_CLASS = _
            TOKEN_INFORMATION_CLASS.TokenElevationType
        Dim elvType As TOKEN_ELEVATION_TYPE = TOKEN_ELEVATION_TYPE.TokenElevationTypeDefault

        'Windows Vista未満であれば、常にTokenElevationTypeDefaultを返す
        If Environment.OSVersion.Platform <> PlatformID.Win32NT OrElse
            Environment.OSVersion.Version.Major < 6 Then
            Return elvType
        End If

        Dim returnedSize As UInt32 = 0
        ' The API writes a single 32-bit value for this class, so the buffer is sized as an
        ' Integer, which is 4 bytes.
        Dim elvTypeSize As UInt32 = System.Runtime.InteropServices.Marshal _
            .SizeOf(CType(elvType, Integer))

        ' The buffer is unmanaged memory because the API writes to a raw pointer, and the Finally
        ' below frees it even if the call throws.
        Dim elvTypePtr As System.IntPtr = System.Runtime.InteropServices.Marshal _
            .AllocHGlobal(CType(elvTypeSize, Integer))
        Try
            ' The token handle of the current Windows identity is queried, and only a True result
            ' is trusted before the buffer is read.
            If GetTokenInformation(System.Security.Principal.WindowsIdentity _
                    .GetCurrent().Token, TokenElevationType, elvTypePtr,
                    elvTypeSize, returnedSize) Then
                'データを取得する
                elvType = CType(System.Runtime.InteropServices.Marshal _
                    .ReadInt32(elvTypePtr), TOKEN_ELEVATION_TYPE)
            End If
        Finally
            System.Runtime.InteropServices.Marshal.FreeHGlobal(elvTypePtr)
        End Try

        Return elvType
    End Function

    '昇格されたプロセスを起動する
    Public Function RunElevated(ByVal fileName As String,
    ByVal arguments As String, ByVal parentForm As Form, ByVal waitExit As Boolean) As Boolean
        ' A missing file fails here with FileNotFoundException, before the elevation prompt is
        ' shown.
        If Not System.IO.File.Exists(fileName) Then
            Throw New System.IO.FileNotFoundException()
        End If

        Dim psi As ProcessStartInfo = New ProcessStartInfo()
        ' The "runas" verb only takes effect through the shell, so UseShellExecute must stay True
        ' for the elevation prompt to appear.
        psi.UseShellExecute = True
        psi.FileName = fileName
        psi.Verb = "runas"
        psi.Arguments = arguments
        'エラーダイアログが表示されるときの親ウィンドウを指定する
        If parentForm IsNot Nothing Then
            psi.ErrorDialog = True
            psi.ErrorDialogParentHandle = parentForm.Handle
        End If

        'プロセスが存在するときに起動できる
        Try
            ' With waitExit True the call blocks the calling thread, which is usually the UI
            ' thread, until the elevated process ends.
            Dim p As Process = System.Diagnostics.Process.Start(psi)
            '終了を待機する
            If waitExit Then
                p.WaitForExit()
            End If
        'キャンセルされたときは、例外にならずにFalseが返される
        Catch ex As System.ComponentModel.Win32Exception
            Return False
        End Try

        ' True means only that the launch was not refused. The exit code of the started process is
        ' not checked.
        Return True
    End Function
    ''' <summary>
    ''' Returns the folder of the running assembly without a trailing separator, so callers add
    ''' their own separator when building paths.
    ''' </summary>
    Public Function GetAppPath() As String
        Return System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    End Function
    ''' <summary>
    ''' Writes the assembly name and version to the console and returns the System.Version object
    ''' itself. The return type is Object because none is declared.
    ''' </summary>
    Public Function Get_Version()
        Dim asm As System.Reflection.Assembly =
        System.Reflection.Assembly.GetExecutingAssembly()
        Dim asmName As System.Reflection.AssemblyName =
            asm.GetName()
        Console.WriteLine("{0} {1}", asmName.Name, asmName.Version)
        Get_Version = asmName.Version
    End Function
    ''' <summary>
    ''' Appends to flist in place, so the caller must pass an initialised array. An empty array such
    ''' as New String(){} gives UBound -1, and the first entry then lands at index 0. Example: a
    ''' folder holding a.txt and sub\b.txt yields {a.txt, sub, sub\b.txt}.
    ''' </summary>
    Public Sub GetFolderList(ipath As String, ByRef flist() As String)
        Try
            Dim dInfo As System.IO.DirectoryInfo =
                New System.IO.DirectoryInfo(ipath)

            'ディレクトリ内のすべてのファイルを表示
            For Each f As System.IO.FileInfo In dInfo.GetFiles()
                ' The array is grown by one element for each entry, so the time to build it grows
                ' with the square of the entry count for large trees.
                ReDim Preserve flist(UBound(flist) + 1)
                flist(UBound(flist)) = f.FullName
            Next

            'サブディレクトリ内のすべてのファイルを表示
            For Each dellist In dInfo.GetDirectories()
                ' The subfolder's own path comes before its contents, so folders and files are
                ' mixed in the result.
                ReDim Preserve flist(UBound(flist) + 1)
                flist(UBound(flist)) = dellist.FullName
                Dim strfolder() As String = New String() {}
                ' The recursion fills a fresh array, whose items are then copied onto the end of
                ' this level's list.
                GetFolderList(dellist.FullName, strfolder)
                For k As Integer = 0 To UBound(strfolder)
                    ReDim Preserve flist(UBound(flist) + 1)
                    flist(UBound(flist)) = strfolder(k)
                    ' The message is sent again for every entry copied up from a subfolder and
                    ' carries the subfolder path and the running index.
                    Call SendMEssageToAttention("初回は　データーの位置を検索します。" & vbCrLf & "少々お待ちください。" & dellist.FullName.ToString & k.ToString)
                Next k
            Next
        Catch ex As Exception
            ' Any I/O error, such as access denied, ends the walk at this level. The entries added
            ' so far stay in flist, and the caller gets no exception.
            System.Diagnostics.Debug.Print(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' 配列名から画面の一致する名前のコントロールを取得する関数です。
    ''' </summary>
    ''' <param name="frm">画面インスタンス</param>
    ''' <param name="name">コントロール配列名</param>
    ''' <returns>見つかったコントロールの配列</returns>
    Public Function GetControlArrayByName(frm As Form, name As String) As Object
        ' Looks up name & "1", name & "2" and so on, and stops at the first number that has no
        ' member. Example: with txt1, txt2 and txt4 on the form, "txt" yields only txt1 and txt2.
        Dim res As New ArrayList

        Dim num As Integer = 1
        Dim c As Object
        Do
            ' Numbering starts at 1, so a member named name & "0" is never included.
            c = FindControlByFieldName(frm, name & num.ToString)
            num += 1
            If c IsNot Nothing Then
                res.Add(c)
            Else
                Exit Do
            End If
        Loop

        If res.Count = 0 Then
            Return Nothing
        End If

        ' The array's element type is the runtime type of the first control found, so every later
        ' match must be assignable to that type.
        Return res.ToArray(res(0).GetType)
    End Function
    ''' <summary>
    ''' フィールド名から画面に一致するコントロールを取得する関数です。
    ''' </summary>
    ''' <param name="frm">画面インスタンス</param>
    ''' <param name="name">コントロールのフィールド名</param>
    ''' <returns>見つかったコントロール</returns>
    Public Function FindControlByFieldName(frm As Form, name As String) As Object
        ' Looks on the form's own class, because DeclaredOnly leaves out members inherited from
        ' base forms.
        Dim t As Type = frm.GetType

        ' Properties are tried first because VB compiles each WithEvents designer control into a
        ' property backed by a hidden field, so the property carries the control's plain name.
        Dim pi As System.Reflection.PropertyInfo =
        t.GetProperty(name, System.Reflection.BindingFlags.DeclaredOnly Or
                      System.Reflection.BindingFlags.Instance Or
                      System.Reflection.BindingFlags.Public Or
                      System.Reflection.BindingFlags.NonPublic)

        If pi IsNot Nothing Then
            ' Returns whatever the member holds, which may be Nothing or an object that is not a
            ' control.
            Return pi.GetValue(frm, Nothing)
        Else
            Dim fi As System.Reflection.FieldInfo =
                t.GetField(name, System.Reflection.BindingFlags.DeclaredOnly Or
                                 System.Reflection.BindingFlags.Instance Or
                                 System.Reflection.BindingFlags.Public Or
                                 System.Reflection.BindingFlags.NonPublic)

            If fi IsNot Nothing Then
                Return fi.GetValue(frm)
            Else
                Return Nothing
            End If
        End If
    End Function
    ''' <summary>
    ''' Flattens the tree depth-first: each child comes before all of its descendants, and the top
    ''' control itself is left out.
    ''' </summary>
    Public Function GetAllControls(ByVal top As Control) As Control()
        Dim conList As New ArrayList
        Dim con As Control
        For Each con In top.Controls
            ' The child is added before the recursion, which keeps parents ahead of their children
            ' in the result.
            conList.Add(con)
            conList.AddRange(GetAllControls(con))
        Next
        Return DirectCast(conList.ToArray(GetType(Control)), Control())
    End Function

    ''' <summary>
    ''' Same depth-first walk as GetAllControls, but each child in Controls is typed as ToolStrip by
    ''' the For Each.
    ''' </summary>
    Public Function GetAllToolStrip(ByVal top As ToolStrip) As ToolStrip()
        Dim conList As New ArrayList
        Dim con As ToolStrip
        For Each con In top.Controls
            conList.Add(con)
            conList.AddRange(GetAllToolStrip(con))
        Next
        Return DirectCast(conList.ToArray(GetType(ToolStrip)), ToolStrip())
    End Function

    ''' <summary>
    ''' Same walk again, with each child typed as MenuStrip.
    ''' </summary>
    Public Function GetAllMenuStrip(ByVal top As MenuStrip) As MenuStrip()
        Dim conList As New ArrayList
        Dim con As MenuStrip
        For Each con In top.Controls
            conList.Add(con)
            conList.AddRange(GetAllMenuStrip(con))
        Next
        Return DirectCast(conList.ToArray(GetType(MenuStrip)), MenuStrip())
    End Function
    ''' <summary>
    ''' Prints one VB assignment line per item to the debug output, in the form
    ''' Form.Item.text="...", so the current captions can be copied as code.
    ''' </summary>
    Public Sub GetStriplItem(ByVal T_Form As Form, ByVal Itm As ToolStrip)
        For i = 0 To Itm.Items.Count - 1
            ' Items whose text is empty or only spaces are skipped, since VB Trim removes spaces
            ' only.
            If Len(Trim(Itm.Items(i).Text)) = 0 Then Continue For
            Debug.Print(T_Form.Name & "." & Itm.Items(i).Name & ".text=""" & Itm.Items(i).Text & """")
        Next i

    End Sub
    ''' <summary>
    ''' The returned array matches GetAllControls(Ctrl): each child is followed by all of its
    ''' descendants.
    ''' </summary>
    Public Function GetControlItem(ByVal Ctrl As Control)
        Dim conList As New ArrayList
        Dim con As Control
        Dim strItem As String
        For Each con In Ctrl.Controls
            strItem = "Name: " & con.Name.ToString & " Type: " & con.Controls.ToString
            conList.Add(con)
            conList.AddRange(GetAllControls(con))
            If con.Controls.Count > 0 Then Call GetControlItem(con)
        Next
        Return DirectCast(conList.ToArray(GetType(Control)), Control())
    End Function

    ''' <summary>
    ''' 子コントロールを再帰的に検索し、
    ''' 見つかった最初のコントロールを返す
    ''' </summary>
    ''' <param name="hParent">検索するコントロールの親コントロール</param>
    ''' <param name="stName">検索するコントロールの名称</param>
    ''' <returns>見つかったコントロール オブジェクトを返す。
    ''' 見つからない場合はNothingを返す。</returns>
    ''' <remarks>
    ''' 指定された親コントロール「配下」のコントロールを検索するため、
    ''' 親コントロールが検索対象となることはない。
    ''' （検索対象外）
    ''' </remarks>
    Public Function FindControl(hParent As Control,
     ByVal stName As String) As Control
        ' 指定された親コントロールの子を全て調べる
        For Each ctlChild As Control In hParent.Controls

            ' 子コントロールに子コントロールがある場合、再帰的に検索する
            If ctlChild.HasChildren Then
                ' Descendants are searched before the child's own name is compared, so a deeper
                ' control with the same name wins over the child. Example: if panel "a" holds a
                ' control also named "a", the inner one is returned.
                Dim hCtl As Control = FindControl(ctlChild, stName)
                ' 子コントロールが見つかった場合、そのコントロールを返す
                If hCtl IsNot Nothing Then Return hCtl
            End If

            ' 子コントロールの名称が指定された名称と一致する場合、
            ' そのコントロールを返す
            If ctlChild.Name = stName Then Return ctlChild
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns Nothing for an empty name or for a file that cannot be decoded as an image. A file
    ''' that cannot be opened raises an exception, because the FileStream is created outside the
    ''' Try.
    ''' </summary>
    Function CreateImage(filename As String) As System.Drawing.Image
        Debug.Print(filename)
        Dim image As Drawing.Image = Nothing
        ' Exit Function returns the function's default, so this path gives Nothing.
        If Len(filename) = 0 Then Exit Function
        Dim fs As New FileStream(filename, FileMode.Open, FileAccess.Read)
        Try
            ' The file is copied into memory so the FileStream can be closed at once.
            ' Image.FromStream needs its stream for the image's whole life, and the MemoryStream
            ' serves that without keeping the file locked.
            Dim ms As New MemoryStream()
            fs.CopyTo(ms)
            ms.Position = 0
            ' Decoding errors are caught by the empty Catch, and image stays Nothing.
            image = Drawing.Image.FromStream(ms)
        Catch ex As Exception

        End Try
        ' The file handle is released whether or not decoding succeeded.
        fs.Close()
        Return image
    End Function
    ''' <summary>
    ''' Returns the extension including its dot, taken from the last dot. Example: "a.b.jpg" gives
    ''' ".jpg". An empty name gives Nothing, and no dot or a leading dot only (".cfg") gives "".
    ''' </summary>
    Function FileDiscript(Filename As String)
        Dim kakuti As String = ""
        If Filename = "" Then Return Nothing
        Dim intCount As Integer = Filename.LastIndexOf("."c)
        ' A result of 0 means the only dot is the first character, which is treated as no
        ' extension.
        If intCount <= 0 Then Return kakuti
        kakuti = Filename.Substring(intCount)
        Return kakuti
    End Function
    ''' <summary>
    ''' Returns the pixel height of the tallest connected screen. With no screens it returns 0, the
    ''' Integer default.
    ''' </summary>
    Function AllScreenMaxHeight()
        Dim s As Screen
        Dim intMaxHeight As Integer
        For Each s In Screen.AllScreens
            If intMaxHeight < s.Bounds.Height Then intMaxHeight = s.Bounds.Height
        Next
        Return intMaxHeight
    End Function
    ''' <summary>
    ''' True as soon as any line of the file contains the search text. The search is case-sensitive
    ''' under the default Option Compare Binary.
    ''' </summary>
    Function Chk_FileInString(ByVal PistrFile As String,
   ByVal PistrFindStr As String) As Boolean
        Dim strData As String
        Dim lngRtn As Integer
        Dim lngFile As Integer
        Dim Result As Boolean

        Result = False
        ' FreeFile hands out an unused legacy file number, which FileOpen, LineInput and FileClose
        ' then share.
        lngFile = FreeFile()
        FileOpen(lngFile, PistrFile, OpenMode.Input, OpenAccess.Default)
        While EOF(lngFile) = False
            strData = LineInput(lngFile)
            ' Empty lines are skipped before the search.
            If strData = vbNullString Then Continue While
            ' InStr returns 1 for an empty search string, so an empty PistrFindStr matches the
            ' first non-empty line.
            lngRtn = InStr(strData, PistrFindStr)
            If lngRtn > 0 Then
                Result = True
                Exit While
            End If
        End While
        FileClose(lngFile)
        Chk_FileInString = Result
    End Function

    'ガウスぼかし
    'src_bmp:ソースビットマップ
    'zone:有効範囲
    Function GaussianBlurXY(ByVal src_bmp As Bitmap,
                            ByVal zone As Integer) As Bitmap
        '第1引数はソースビットマップ、第2引数は有効範囲(2～)

        Dim durx As Integer = zone * 3
        ' Returns a new bitmap and leaves src_bmp's pixels as they were. The caller owns the
        ' result and must dispose it, and gets Nothing when zone is out of range.
        Dim width As Integer = src_bmp.Width
        Dim height As Integer = src_bmp.Height

        ' The kernel reaches durx = 3 * zone pixels to each side and must stay under a fifth of
        ' the shorter side. Example: zone 2 gives durx 6, so the shorter side must be at least 35
        ' pixels (35 \ 5 = 7 > 6).
        If durx <= 0 Or durx >= (Math.Min(width, height) \ 5) Then
            Return Nothing
        End If

        ' mtx holds one half of the symmetric Gaussian weights, indexed by distance. With zone 2,
        ' mtx(0) = 1, mtx(2) = exp(-0.5), about 0.61, and mtx(6) = exp(-4.5), about 0.011.
        Dim mtx(durx) As Double
        For i As Integer = 0 To durx
            ' The weights are not normalised here. Each pixel divides by the sum of the weights
            ' actually used, so edge pixels with fewer neighbours still average correctly.
            mtx(i) = Math.Exp(-i * i / (2 * zone * zone))
        Next

        ' Three bitmaps serve as stages: src (read by the X pass), _work (X pass result, read by
        ' the Y pass) and dst (Y pass result, returned).
        Dim _work_bmp As Bitmap = New Bitmap(src_bmp)
        Dim dst_bmp As Bitmap = New Bitmap(src_bmp)
        Dim _rect As Rectangle = New Rectangle(0, 0, width, height)
        ' src_bmp is locked for read and write, so it must not already be locked by the caller.
        Dim dst_bmp_data As BitmapData = src_bmp.LockBits(_rect, ImageLockMode.ReadWrite,
            PixelFormat.Format32bppArgb)
        Dim dst_scan0 As IntPtr = dst_bmp_data.Scan0
        ' All three locks ask for 32bppArgb, so every pixel is 4 bytes in B, G, R, A order,
        ' whatever each bitmap's own format is.
        Dim _work_bmp_data As BitmapData = _work_bmp.LockBits(_rect, ImageLockMode.ReadWrite,
            PixelFormat.Format32bppArgb)
        Dim _work_scan0 As IntPtr = _work_bmp_data.Scan0

        ' The offsets below are taken from dst's lock and are valid for all three buffers because
        ' they share size and format.
        Dim dst_bmp_data2 As BitmapData = dst_bmp.LockBits(_rect, ImageLockMode.ReadWrite,
            PixelFormat.Format32bppArgb)
        Dim dst_scan02 As IntPtr = dst_bmp_data2.Scan0

        ' Stride is the byte length of one row, so row y starts at pitch * y.
        Dim pitch As Integer = dst_bmp_data2.Stride
        ' For 32bpp the stride is width * 4, so this gives 4 bytes per pixel. Example: width 100
        ' gives stride 400 and offset 4.
        Dim pitchOffset As Integer = CType(pitch / dst_bmp_data2.Width, Integer)

        ' The blur runs on managed byte copies of the pixels, which are written back to the locked
        ' memory at the end.
        Dim data_sum As Integer = pitch * height

        Dim buf(data_sum - 1) As Byte
        Dim buf2(data_sum - 1) As Byte

        Dim buf3(data_sum - 1) As Byte
        ' buf (dst), buf2 (work) and buf3 (src) each start as a copy of the source pixels.
        Marshal.Copy(dst_scan02, buf, 0, data_sum)
        Marshal.Copy(_work_scan0, buf2, 0, data_sum)
        Marshal.Copy(dst_scan0, buf3, 0, data_sum)

        'X方向ぼかし
        For y As Integer = 0 To height - 1
            ' The X pass reads only buf3 and writes only buf2, so its results never feed back into
            ' the same pass.
            For x As Integer = 0 To width - 1
                ' A,R,G,B に与えた重みの合計数を示す変数
                Dim sum As Double = 0.0
                Dim alp_sum As Double = 0.0
                Dim red_sum As Double = 0.0
                Dim grn_sum As Double = 0.0
                Dim blu_sum As Double = 0.0
                Dim weight As Double
                Dim i0 As Integer
                Dim i1 As Integer
                Dim pd_data As Integer
                Dim now_data As Integer
                ' The window spans 2 * durx + 1 pixels centred on x. Positions outside the row are
                ' skipped, and so are their weights.
                i0 = x - durx
                i1 = x + durx
                For i = i0 To i1
                    If i < 0 Or i >= width Then
                        Continue For
                    End If
                    ' フィルタ倍率の抽出
                    pd_data = pitch * y + i * pitchOffset
                    ' The distance from the centre, 0 to durx, selects the weight, which keeps the
                    ' kernel symmetric.
                    weight = mtx(Math.Abs(i - x))
                    ' αはフィルタ倍率を含めた (A,R,G,B) の総和
                    alp_sum += buf3(pd_data + 3) * weight
                    ' Colour is weighted by alpha as well as distance, so transparent neighbours
                    ' add nothing to the colour. Only the alpha channel is averaged by plain
                    ' weight.
                    red_sum += buf3(pd_data + 2) * weight * buf3(pd_data + 3)
                    grn_sum += buf3(pd_data + 1) * weight * buf3(pd_data + 3)
                    blu_sum += buf3(pd_data + 0) * weight * buf3(pd_data + 3)
                    sum += weight
                Next

                ' Alpha becomes the weighted mean alp_sum / sum. Colour becomes red_sum / alp_sum,
                ' the alpha-weighted mean. Example: two equal weights, one opaque red pixel (A
                ' 255, R 255) and one transparent one, give A about 128 and R 255.
                now_data = pitch * y + x * pitchOffset
                ' 作成した色の設定
                ' ただし、αは総和で除算して平均値にする必要がある
                ' ピクセルバイトデータに書き込む
                If alp_sum > 0.0 Then
                    ' AdjustByte keeps each rounded result within 0..255 before it is stored as a
                    ' byte.
                    buf2(now_data + 3) = AdjustByte(CInt(alp_sum / sum))
                    buf2(now_data + 2) = AdjustByte(CInt(red_sum / alp_sum))
                    buf2(now_data + 1) = AdjustByte(CInt(grn_sum / alp_sum))
                    buf2(now_data + 0) = AdjustByte(CInt(blu_sum / alp_sum))
                Else
                    buf2(now_data + 3) = 0
                    buf2(now_data + 2) = 0
                    buf2(now_data + 1) = 0
                    buf2(now_data + 0) = 0
                End If
            Next
        Next

        'Y方向ぼかし
        For y As Integer = 0 To height - 1
            ' The Y pass repeats the X pass down each column, reading buf2 and writing buf, which
            ' completes the separable 2D blur.
            For x As Integer = 0 To width - 1
                ' A,R,G,B に与えた重みの合計数を示す変数
                Dim sum As Double = 0.0
                Dim alp_sum As Double = 0.0
                Dim red_sum As Double = 0.0
                Dim grn_sum As Double = 0.0
                Dim blu_sum As Double = 0.0
                Dim weight As Double
                Dim j0 As Integer
                Dim j1 As Integer
                Dim pd_data As Integer
                Dim now_data As Integer
                ' The window spans 2 * durx + 1 rows centred on y, and rows outside the image are
                ' skipped.
                j0 = y - durx
                j1 = y + durx
                For j = j0 To j1
                    If j < 0 Or j >= height Then
                        Continue For
                    End If
                    ' フィルタ倍率の抽出
                    pd_data = pitch * j + x * pitchOffset
                    weight = mtx(Math.Abs(j - y))
                    ' αはフィルタ倍率を含めた (A,R,G,B) の総和
                    alp_sum += buf2(pd_data + 3) * weight
                    red_sum += buf2(pd_data + 2) * weight * buf2(pd_data + 3)
                    grn_sum += buf2(pd_data + 1) * weight * buf2(pd_data + 3)
                    blu_sum += buf2(pd_data + 0) * weight * buf2(pd_data + 3)
                    sum += weight
                Next

                now_data = pitch * y + x * pitchOffset
                ' 作成した色の設定
                ' ただし、αは総和で除算して平均値にする必要がある
                ' ピクセルバイトデータに書き込む
                If alp_sum > 0.0 Then
                    ' When no neighbour has any alpha, the Else branch sets the pixel to fully
                    ' transparent black.
                    buf(now_data + 3) = AdjustByte(CInt(alp_sum / sum))
                    buf(now_data + 2) = AdjustByte(CInt(red_sum / alp_sum))
                    buf(now_data + 1) = AdjustByte(CInt(grn_sum / alp_sum))
                    buf(now_data + 0) = AdjustByte(CInt(blu_sum / alp_sum))
                Else
                    buf(now_data + 3) = 0
                    buf(now_data + 2) = 0
                    buf(now_data + 1) = 0
                    buf(now_data + 0) = 0
                End If
            Next
        Next

        ' Only buf holds the final result. buf2 goes into the work bitmap, which is disposed, and
        ' buf3 returns the source's own bytes unchanged.
        Marshal.Copy(buf, 0, dst_scan02, data_sum)
        Marshal.Copy(buf2, 0, _work_scan0, data_sum)
        Marshal.Copy(buf3, 0, dst_scan0, data_sum)
        ' Each bitmap is unlocked with the BitmapData from its own LockBits call.
        dst_bmp.UnlockBits(dst_bmp_data2)
        _work_bmp.UnlockBits(_work_bmp_data)
        src_bmp.UnlockBits(dst_bmp_data)
        ' Only the intermediate bitmap is freed here, and dst_bmp passes to the caller.
        _work_bmp.Dispose()
        _work_bmp = Nothing
        Return dst_bmp
    End Function
    ''' <summary>
    ''' Clamps to the byte range. Example: 300 gives 255, -5 gives 0, and 128 stays 128.
    ''' </summary>
    Function AdjustByte(value As Integer) As Byte
        If (value < 0) Then
            Return 0
        ElseIf (value > 255) Then
            Return 255
        Else
            Return value
        End If
    End Function

    ''' <summary>
    ''' 子コントロールを再帰的に検索し、
    ''' テキストボックスとコンボボックスの文字列を消去する
    ''' </summary>
    ''' <param name="hParent">検索するコントロールの親コントロール</param>
    ''' <remarks>
    ''' 指定された親コントロール「配下」のコントロールを検索するため、
    ''' 親コントロールが検索対象となることはない。
    ''' </remarks>
    Public Sub ClearTextBox(hParent As Control)
        ' 指定された親コントロールの子を全て調べる

        For Each ctlChild As Control In hParent.Controls
            ' 子コントロールに子コントロールがある場合、再帰的に検索する
            If ctlChild.HasChildren Then ClearTextBox(ctlChild)
            ' TextBoxBase covers TextBox, RichTextBox and MaskedTextBox. A container is cleared
            ' after its children, and the hParent passed in is not itself cleared.
            If TypeOf ctlChild Is System.Windows.Forms.TextBoxBase Then ctlChild.Text = String.Empty
            If TypeOf ctlChild Is System.Windows.Forms.ComboBox Then ctlChild.Text = String.Empty
        Next
    End Sub
    ''' <summary>
    ''' Same walk as ClearTextBox, but it sets a white background on every text box and combo box
    ''' under hParent.
    ''' </summary>
    Public Sub TextBoxBCWhite(hParent As Control)
        ' 指定された親コントロールの子を全て調べる

        For Each ctlChild As Control In hParent.Controls
            ' 子コントロールに子コントロールがある場合、再帰的に検索する
            If ctlChild.HasChildren Then TextBoxBCWhite(ctlChild)
            If TypeOf ctlChild Is System.Windows.Forms.TextBoxBase Then ctlChild.BackColor = System.Drawing.Color.White
            If TypeOf ctlChild Is System.Windows.Forms.ComboBox Then ctlChild.BackColor = System.Drawing.Color.White
        Next
    End Sub
    ''' <summary>
    ''' Returns the volume serial number of the drive named by the first two characters of DrvNo.
    ''' Both "C:" and "C:\data" therefore query drive C:.
    ''' </summary>
    Public Function GetSerialNumber(DrvNo As String) As String
        ' The WMI path selects the Win32_LogicalDisk instance by its DeviceID, the drive letter
        ' plus colon.
        Dim objDisk As New Management.ManagementObject("Win32_LogicalDisk=""" & Left(DrvNo, 2) & """")
        Dim SerialNumber As String
        ' The property value is converted to String when assigned. An unknown drive raises an
        ' exception from WMI rather than returning Nothing.
        SerialNumber = objDisk.Properties("VolumeSerialNumber").Value()
        Return SerialNumber

    End Function

    ''' <summary>
    ''' Only a form named "会計" is printed. Any other form is captured into memoryImage and then
    ''' disposed without printing.
    ''' </summary>
    Public Sub PrintForm(ByVal frm As Form)
        ' The picture box is hidden before the capture, so it does not appear in the printed
        ' image.
        Select Case frm.Name
            Case "会計"
                会計.PictureBox1.Visible = False
        End Select
        会計.Refresh()
        ' The module field is set before Print is called, because the PrintPage handler draws
        ' whatever memoryImage holds.
        memoryImage = CaptureControl(frm)

        Select Case frm.Name
            ' The handler is attached for this one print job only, and the page is set to
            ' landscape for it.
            Case "会計"
                'PrintDocumentコンポーネントのPrintPageイベントハンドラを追加
                AddHandler 会計.PrintDocument1.PrintPage, _
                    New System.Drawing.Printing.PrintPageEventHandler( _
                        AddressOf PrintDocument1_PrintPage)
                '用紙を横にする
                会計.PrintDocument1.DefaultPageSettings.Landscape = True
                ' Print errors are swallowed, so the cleanup below always runs and the picture box
                ' is shown again.
                Try
                    '印刷する
                    会計.PrintDocument1.Print()
                Catch ex As Exception

                End Try
                ' The handler goes with the image it draws, which is disposed below; a later print or
                ' preview of 会計.PrintDocument1 drew that disposed image and failed.
                RemoveHandler 会計.PrintDocument1.PrintPage, AddressOf PrintDocument1_PrintPage
        End Select
        '後始末
        memoryImage.Dispose()

        ' The picture box becomes visible again only after the image has been disposed.
        Select Case frm.Name
            Case "会計"
                会計.PictureBox1.Visible = True
        End Select
        ' Lets the form repaint with the picture box back before control returns to the caller.
        My.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Copies what the control's client area shows on screen. Parts hidden by other windows or
    ''' off-screen come out as they look at that moment. The caller owns the returned bitmap.
    ''' </summary>
    Public Function CaptureControl(ByVal ctrl As Control) As Bitmap
        '描画先とするImageオブジェクトを作成する
        Dim g As Graphics = ctrl.CreateGraphics
        ' The bitmap is created from the control's Graphics so it takes the screen's resolution.
        Dim canvas As New Bitmap(ctrl.ClientRectangle.Width, ctrl.ClientRectangle.Height, g)
        Dim memg As Graphics = Graphics.FromImage(canvas)

        'Graphicsの取得
        Dim dc As IntPtr = g.GetHdc()
        Dim memdc As IntPtr = memg.GetHdc()

        ' Pending messages are processed first, so paints queued by the caller, such as a hidden
        ' picture box, are finished before the pixels are copied.
        My.Application.DoEvents()

        'BitBltでコピー
        BitBlt(memdc, 0, 0, canvas.Width, canvas.Height, dc, 0, 0, SRCCOPY)

        'リソースを解放する
        g.ReleaseHdc(dc)
        memg.ReleaseHdc(memdc)
        memg.Dispose()
        g.Dispose()

        ' Both device contexts must be released before their Graphics are disposed, which is why
        ' ReleaseHdc comes first.
        Return canvas
    End Function
    ''' <summary>
    ''' Draws the captured image at the page's top-left corner at the printer's default page unit.
    ''' Only one page is printed because HasMorePages is never set.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'PrintPageイベントハンドラ
        'MemoryImageをPrintPageEventArgs.Graphicsを使用して描画する
        e.Graphics.DrawImage(memoryImage, 0, 0)

    End Sub
    'operation----
    Public Function SendCommand(ByVal Command As String)
        ' Runs Command through the system shell and returns everything it wrote to standard
        ' output. Standard error is not redirected, so error text is not included in the result.
        Dim strOutput As String

        'Declare and instantiate a new process component

        Dim Shellr As New Process

        '!Specified the command to start on the ComSpec environment line.
        'ComSpec specifies the default command line shell. In Win32, this
        'is usually CMD.exe (Although it may be something else and be
        'Environment independent. It is recommended to use ComSpec as
        'it guarantees that the proper shell is used even on OS/2 or
        'Other multiplatform solutions where it would be inappropriate
        'to hardcode CMD.EXE.
        Shellr.StartInfo.FileName = Environment.GetEnvironmentVariable("ComSpec")

        'Use the command shell On the local computer,the UseShellExecute
        'Member of the ProcessStartInformation must be set to false.
        'This is only necessary if you intend to specify a working
        'directory for the executable specified in the StartInfo.FileName.

        Shellr.StartInfo.UseShellExecute = False

        '! Set up the process so that the output gets returned to this
        'application.
        Shellr.StartInfo.RedirectStandardOutput = True
        ' The output is read to the end before WaitForExit. Waiting first could block forever once
        ' the child fills the pipe buffer.
        Shellr.StartInfo.RedirectStandardInput = False

        'Set up /c as an argument to CMD.EXE. The /c parameter instructs
        'CMD.EXE to perform the specified command and then exit the
        'command shell
        'The command to be executed must follow this argument.
        Shellr.StartInfo.Arguments = "/c " & Command

        'Start the process
        Shellr.Start()

        'Read to the end of the output stream into strOutput variable.
        strOutput = Shellr.StandardOutput.ReadToEnd()

        'Wait for the process to terminate.
        Shellr.WaitForExit()

        'Close the process.
        Shellr.Close()

        'Return the value of the shell output to the caller
        Return strOutput
    End Function
    ''' <summary>
    ''' Looks up the customer's name by number, converts it to katakana and returns the part before
    ''' the first space. Example: "やまだ たろう" returns "ヤマダ".
    ''' </summary>
    Public Function SeiKana(koknum As Integer)
        Dim strname As String
        Dim cn As SqlClient.SqlConnection = New SqlClient.SqlConnection
        Dim cm As SqlClient.SqlCommand = New SqlClient.SqlCommand
        ' The loop ends only after Open succeeds. Each failure shows the message, calls the
        ' restart and check helpers, and tries again, with no limit on retries.
        While (1 = 1)
            '接続文字列をセット
            cn.ConnectionString = SQL_FN_Dir & "顧客データ" & SQL_FN_Ext
            Try
                cn.Open()
            Catch ex As Exception
                If InStr(ex.Message, "オペレーティング システム エラー 5: ") <> 0 Then
                End If

                If InStr(ex.Message, "ユーザーの既定データベースを開けません。 ") <> 0 Then
                End If

                ' Every failed Open reaches these calls, whatever its message says.
                Message_Show(ex.Message)
                Call ChkErrMess(ex.Message)

                ' The connection object is closed and disposed, and the next pass reopens it with
                ' the same connection string.
                Call RestartSQL(SQLName)
                Call ChkSql()

                My.Application.DoEvents()
                cn.Close()
                cn.Dispose()
                Continue While
            End Try
            Exit While
        End While
        ' strname stays "" when the query fails. An empty result leads to an empty return value.
        strname = ""

        Try
            cm.Connection = cn

            ' koknum is an Integer, so only digits, and a leading minus, can reach the SQL text.
            cm.CommandText = _
              "SELECT なまえ FROM T_顧客情報 where 番号=" & koknum.ToString
            Try
                ' When no row matches, ExecuteScalar gives Nothing and ToString throws. The Catch
                ' shows the error and strname stays "".
                strname = cm.ExecuteScalar.ToString
            Catch ex As Exception
                DataMess.TopMost = False
                Message_Show("予約削除SB:なまえ呼出 " & ex.Message)
            End Try
            cn.Close()
            cn.Dispose()
        Catch ex As Exception
            DataMess.TopMost = False
            Message_Show("予約削除SB" & ex.Message)
        End Try
        Dim strYomi As String
        Dim strSei As String
        Dim strMei As String

        Dim spcWhitePos As Integer
        Dim spcWhitePos2 As Integer
        ' StrConv with Katakana turns hiragana into katakana and leaves characters that are
        ' already katakana or other text unchanged.
        strYomi = StrConv(strname, VbStrConv.Katakana)
        spcWhitePos = strYomi.IndexOf(" ")
        spcWhitePos2 = strYomi.IndexOf("　")

        strSei = ""
        strMei = ""

        ' A half-width space is looked for first and a full-width space only if there is none, so
        ' the first kind present sets the split.
        If Not spcWhitePos = -1 Then
            strSei = strYomi.Substring(0, spcWhitePos)
            strMei = strYomi.Substring(strYomi.Length - spcWhitePos)
        ElseIf Not spcWhitePos2 = -1 Then

            strSei = strYomi.Substring(0, spcWhitePos2)
            strMei = strYomi.Substring(spcWhitePos2 + 1)
        Else
            strSei = strYomi
            strMei = ""
        End If

        ' With no space at all, the whole converted name is returned.
        Return strSei
    End Function

    ' Text on the millimetre pages (postcard, customer card, receipt and their previews). Mono's
    ' DrawString takes its point in device units whatever the page unit (only the world transform
    ' moves it in page units), and on a printer page, whose device unit there is the point, it draws
    ' the font 4/3 too large, sized in pixels of 1/96 inch; its MeasureString answers in those
    ' pixels. These two draw and measure in millimetres on Windows and under Mono alike.
    Public Sub MmDrawString(g As Graphics, s As String, font As Font, brush As Brush, x As Single, y As Single)
        ' The graphics state is saved so the translation and any scaling are undone after the
        ' draw, and the caller's transform is left as it was.
        Dim state = g.Save()
        g.TranslateTransform(x, y)
        ' Under Mono only a printer page has an empty visible clip.
        If g.IsVisibleClipEmpty Then g.ScaleTransform(0.75, 0.75)
        ' Drawing at 0,0 after TranslateTransform places the text at x,y in page units. On Mono,
        ' as the header notes, a point given to DrawString would be taken in device units.
        g.DrawString(s, font, brush, 0, 0)
        g.Restore(state)
    End Sub

    ''' <summary>
    ''' Returns the text width in millimetres on a page whose unit is the millimetre.
    ''' </summary>
    Public Function MmTextWidth(g As Graphics, s As String, font As Font) As Single
        ' On Windows the Mono.Runtime type is absent, and MeasureString already answers in the
        ' page unit.
        If Type.GetType("Mono.Runtime") Is Nothing Then Return g.MeasureString(s, font).Width
        ' Under Mono the width comes in pixels of 1/96 inch and is converted to millimetres.
        ' Example: 96 pixels give 25.4 mm.
        Return g.MeasureString(s, font).Width * 25.4 / 96
    End Function

End Module
