' Handles a mail-style login over TLS and looks up reservation details for the schedule.
' StreamWriteAndRead is the shared I/O step: it writes an optional command, then reads and decodes
' the reply in the given encoding. YoyakuLogin and YoyakuQuit each open and close their own
' connection using the server, port, ID and password read from the 予約表 form, so no session is kept
' between them. GetTelSB drives a browser control through the booking site's schedule and detail
' pages to pull a phone number. YoyakutourokuSBto予約表 searches the customer table by name.
Option Explicit On
Imports System.Text
Imports System.Net.Mail
Imports System.Net.Sockets
Imports System.Net.Security
Imports System.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Data.OleDb
Imports Carte.M_設定
Imports Carte.Module1
Imports Carte.NewPOP3
Imports Carte.MailModule

Module MailModule
    ''' <summary>
    ''' These read-only fields are set from the 予約表 text boxes once, when the module is first used,
    ''' so later edits to those boxes are not seen here.
    ''' </summary>
    Private ReadOnly serv As String = 予約表.SMTP.Text
    Private ReadOnly port As Integer = Int(予約表.YoyakuPort.Text)
    Private ReadOnly user As String = 予約表.YoyakuID.Text
    Private ReadOnly pass As String = 予約表.PassWord.Text

    ''' <summary>
    ''' An empty req skips the write, which lets a caller read the server greeting. The reply is
    ''' read in one call into a 1 MiB buffer; a failing read returns "", and a zero-length read
    ''' returns "" after posting an attention message.
    ''' </summary>
    Public Function StreamWriteAndRead(stm As Object, req As String, cst As String) As String
        Dim ret As String
        Dim b2() As Byte
        Dim READLen As Integer
        Dim ans() As Byte
        If req <> "" Then
            ans = System.Text.Encoding.GetEncoding(cst).GetBytes(req)
            stm.Write(ans, 0, ans.Length)
            stm.Flush()
        End If
        ret = "" : b2 = New Byte(1024 * 1024 - 1) {}
        READLen = 0
        Try
            READLen = stm.Read(b2, 0, b2.Length)
        Catch ex As Exception
            Return ""
        End Try
        If READLen > 0 Then
            ' This trims the buffer to the bytes actually read, so the decoded text has no
            ' trailing zero bytes; for example, 12 bytes read leaves indices 0 to 11.
            ReDim Preserve b2(READLen - 1)
            ret = System.Text.Encoding.GetEncoding(cst).GetString(b2)
        Else
            Call SendMEssageToAttention("□StreamWriteAndRead□  Read Error.")
        End If

        '　RETR時は取り漏れるのでループで２回目以降を取得
        If ret.StartsWith("+") And req.ToUpper.StartsWith("RETR") Then
            ' The first read can return only part of a RETR reply, so reading continues until
            ' the text ends with CRLF "." CRLF, which ends a multi-line reply. A zero-length
            ' read also stops the loop. This only runs when the first reply starts with "+".
            Do Until ret.EndsWith(vbCrLf & "." & vbCrLf)
                b2 = New Byte(1024 * 1024 - 1) {}
                ' Unlike the first read, an exception here is not caught and reaches the caller.
                READLen = stm.Read(b2, 0, b2.Length)
                If READLen > 0 Then
                    ReDim Preserve b2(READLen - 1)
                    ret = ret & System.Text.Encoding.GetEncoding(cst).GetString(b2)
                Else
                    Call SendMEssageToAttention("□StreamWriteAndRead□  Read Error.")
                    Exit Do
                End If
            Loop
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Each step posts an attention message when its reply does not start with "+", but the
    ''' sequence still goes on. The result is True only when the PASS reply contains "+OK".
    ''' </summary>
    Public Function YoyakuLogin()

        Dim ret As Boolean = False

        Dim tcp As New TcpClient()
        tcp.Connect(serv, port)
        Dim stm As New SslStream(tcp.GetStream())
        stm.AuthenticateAsClient(serv)

        Dim sss As String
        sss = StreamWriteAndRead(stm, "", cset)
        If sss.StartsWith("+") = False Then
            Call SendMEssageToAttention("エラー:" & sss)
        End If

        sss = StreamWriteAndRead(stm, "USER " + user & vbCrLf, cset)
        If sss.StartsWith("+") = False Then
            Call SendMEssageToAttention("エラー:" & sss)
        End If

        sss = StreamWriteAndRead(stm, "PASS " & pass & vbCrLf, cset)
        If sss.StartsWith("+") = False Then
            Call SendMEssageToAttention("エラー:" & sss)
        End If

        If InStr(sss, "+OK") Then
            ret = True
        End If
        stm.Dispose()
        tcp.Close()

        Return ret

    End Function

    Public Sub YoyakutourokuSBto予約表(Nen As String, Tuki As String, HI As String, Zikan As String, Shimei As String, Stylist As String, Menu As String)

        Dim cn As New SqlClient.SqlConnection()
        Dim cm As New SqlClient.SqlCommand
        Dim SQL As String = ""
        'データベースを開く
        cn.Close()
        cn.Dispose()
        cn.Close()
        cn.ConnectionString = SQL_FN_Dir & "顧客データ" & SQL_FN_Ext
        '※ノートの時はカラム名をアンダーバーでつなぐ
        Dim ShimeiSQL As String = Replace(Shimei, "'", "''")
        ' The four UNIONed queries match the name against 名前, against なまえ, and against なまえ with
        ' half-width spaces or full-width spaces removed. UNION merges rows found by more than one
        ' branch.
        Dim SQLjyouken As Object = "(SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM T_顧客情報 WHERE 名前 LIKE N'%" & ShimeiSQL & "%') UNION (SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM T_顧客情報 WHERE なまえ LIKE N'%" & ShimeiSQL & "%') UNION (SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM T_顧客情報 WHERE replace(なまえ, ' ', '') LIKE N'%" & ShimeiSQL & "%') UNION (SELECT DISTINCT 番号,名前,なまえ,郵便番号,住所1,住所2,電話1,メール1,誕生日元号,誕生年,誕生月,誕生日,初回来店日,ポイント FROM T_顧客情報 WHERE replace(なまえ, '　', '') LIKE N'%" & ShimeiSQL & "%') ORDER BY 番号"
        Call SrchSQLdata顧客(SQLjyouken)
        ' The match count is taken from the rows of Data顧客.DGV after the search.
        Dim recCnt As Integer = CStr(Data顧客.DGV.Rows.Count)
        Dim 顧客番号 As String = ""
        ' 対象者を確認
        Call Application.DoEvents()

        ' When no row exists, the exception is swallowed and 顧客番号 stays "".
        Try
            顧客番号 = Data顧客.DGV.Item(1, 0).Value
        Catch ex As Exception

        End Try

        ' One match gives, for example, customer 123 and name 山田 → "123:SB:山田". No match prefixes
        ' "新規:SB:", and several matches leave Shimei as it was.
        If recCnt = 1 Then
            Shimei = 顧客番号 & ":SB:" & Shimei
        ElseIf recCnt = 0 Then
            Shimei = "新規:SB:" & Shimei
        Else
        End If

    End Sub

    Private Sub stuffCSV2()

    End Sub

    Public Function GetTelSB(ByVal Yoyakubi As String, ByVal Shimei As String)

        Dim ret As String = ""

        ' Both the booking-site ID and password must be filled in; otherwise the function returns
        ' Nothing without opening the browser.
        If Len(予約表.SBPass.Text) = 0 Or Len(予約表.SBID.Text) = 0 Then
            Call SendMEssageToAttention("ID、Passが未設定です。")
            Return Nothing
        End If

        WB.Show()
        Application.DoEvents()

        'Salonboardにログイン
        Call LoginSB()

        ' The flag is reset before Navigate. The second wait loop only ends when it turns True, so
        ' a leftover True would end the wait at once.
        WebDocumentCompleted = False
        WB.Web.Navigate("https://salonboard.com/CLP/bt/schedule/salonSchedule/?date=" & Yoyakubi)
        Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
            Application.DoEvents()
        Loop
        Do Until WebDocumentCompleted = True
            Application.DoEvents()
        Loop

        System.Threading.Thread.Sleep(100)

        '＜span class="panel_reserve_id display_none">VT302093882359.0＜/span>
        Dim resNum As Integer = 0
        ' Ids are stored from index 1 upward, and index 0 stays unused. An id past index 1000
        ' raises inside the Try and is dropped.
        Dim resNums(1000) As String
        For Each A As HtmlElement In WB.Web.Document.GetElementsByTagName("span")
            System.Diagnostics.Debug.Print(A.GetAttribute("className"))
            Select Case A.GetAttribute("className")
                Case "panel_reserve_id display_none"
                    resNum += 1
                    Try
                        System.Diagnostics.Debug.Print(A.GetAttribute("innerhtml"))
                        resNums(resNum) = A.GetAttribute("innerhtml")
                        System.Diagnostics.Debug.Print(A.GetAttribute("innertext"))
                    Catch ex As Exception

                    End Try
            End Select
        Next

        ' Only the first id starting with "B" is opened, because the Exit For below runs whether
        ' or not the name matched.
        For i As Integer = 1 To resNum
            '１回目のループでSalonBoardの処理済みならここに入る（余分に２回目のループに入ってしまったため）
            If Left(resNums(i), 1) = "B" Then
                WebDocumentCompleted = False
                WB.Web.Navigate("https://salonboard.com/CLP/bt/reserve/net/reserveDetail/?reserveId=" & resNums(i))
                Do Until WB.Web.ReadyState = WebBrowserReadyState.Complete
                    Application.DoEvents()
                Loop
                Do Until WebDocumentCompleted = True
                    Application.DoEvents()
                Loop
                System.Threading.Thread.Sleep(100)

                '顧客名を抽出
                Dim foundApp As Boolean = False
                Dim chkxPath As Boolean = False
                Dim NewKey As String = ""

                System.Diagnostics.Debug.Print(WB.Web.Document.Body.InnerText)
                ' The phone number is cut from the text between "電話番号：" and "性別：". For example,
                ' "AB電話番号：0000 性別：…" gives NewKey "AB電話番号：0000 " (12 chars). Then pos2 = 12 − 3 =
                ' 9, which gives "話番号：0000 ". Taking the part after the first "：" and trimming
                ' gives "0000".
                If InStr(WB.Web.Document.Body.InnerText, Shimei) Then
                    Dim pos2 As Integer = InStr(WB.Web.Document.Body.InnerText, "性別：")
                    NewKey = Left(WB.Web.Document.Body.InnerText, pos2 - 1)
                    pos2 = Len(NewKey) - InStr(NewKey, "電話番号：")
                    NewKey = Right(NewKey, pos2)
                    ret = Trim(Right(NewKey, Len(NewKey) - InStr(NewKey, "：")))
                    ' The id of the reservation that matched is kept in SBYoyakuNum.
                    SBYoyakuNum = resNums(i)
                End If
                Exit For

            End If
        Next

        Return ret

    End Function

    'SMTPセッション終了
    Public Function YoyakuQuit()

        ' A new connection is opened just to send QUIT. The result is True when the reply starts
        ' with "+".
        Dim ret As Boolean = False

        Dim tcp As New TcpClient()
        tcp.Connect(serv, port)
        Dim stm As New SslStream(tcp.GetStream())
        stm.AuthenticateAsClient(serv)

        YoyakuQuit = StreamWriteAndRead(stm, "QUIT" & vbCrLf, cset)
        If (YoyakuQuit.StartsWith("+") = False) Then
            Call SendMEssageToAttention("エラー:" & YoyakuQuit)
        End If
        ret = YoyakuQuit.StartsWith("+")
        stm.Dispose()
        tcp.Close()

        Return ret

    End Function
End Module
