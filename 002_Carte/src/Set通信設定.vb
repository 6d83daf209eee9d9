''' <summary>
''' A settings form for the serial port used by Data顧客.SP1, with the values kept in My.Settings. On
''' load, setComProp fills the text boxes from the settings. SetComPort then lists the COM devices
''' that Windows Management Instrumentation reports and selects one. That selection raises
''' ComPort_SelectedIndexChanged, which stores the port name, saves, refills the boxes and reopens
''' SP1 with them. Pressing Enter in a box copies that box into its setting in memory only. 保存
''' converts the three numeric boxes, saves and hides, while 閉じる only hides.
''' </summary>
Public Class Set通信設定

    ''' <summary>
    ''' setComProp runs first, but the handler raised by SetComPort's selection refills the same
    ''' boxes from settings, so the values shown after load come from that handler whenever at least
    ''' one port is listed.
    ''' </summary>
    Private Sub Set摘要_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call setComProp()
        Call SetComPort()
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Pressing Enter stores the typed text in memory; it reaches disk only when 保存 or a port
    ''' selection calls My.Settings.Save.
    ''' </summary>
    Private Sub ComPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComPort.KeyPress
        If e.KeyChar = vbCr Then
            My.Settings.ComPortName = Me.ComPort.Text
        End If
    End Sub
    Private Sub ComPort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComPort.TextChanged

    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = vbCr Then
            My.Settings.ComBoudRate = Me.TextBox2.Text
        End If
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If e.KeyChar = vbCr Then
            My.Settings.ComDatabits = Me.TextBox3.Text
        End If
    End Sub
    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    ''' <summary>
    ''' Parity, stop bits and handshake are stored as integers, so text CInt cannot convert raises,
    ''' the message is shown, and the previous setting stays unchanged.
    ''' </summary>
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar = vbCr Then
            Try
                My.Settings.ComParity = CInt(Me.TextBox4.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged

    End Sub

    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        If e.KeyChar = vbCr Then
            Try
                My.Settings.ComStopBits = CInt(Me.TextBox5.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    Private Sub TextBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged

    End Sub

    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        If e.KeyChar = vbCr Then
            Try
                My.Settings.ComHandShake = CInt(Me.TextBox6.Text)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The integer settings are shown through CStr, which is the form that the CInt calls in the
    ''' Enter handlers and 保存 read back.
    ''' </summary>
    Public Sub setComProp()
        Me.ComPort.Text = My.Settings.ComPortName
        Me.TextBox2.Text = My.Settings.ComBoudRate
        Me.TextBox3.Text = My.Settings.ComDatabits
        Me.TextBox4.Text = CStr(My.Settings.ComParity)
        Me.TextBox5.Text = CStr(My.Settings.ComStopBits)
        Me.TextBox6.Text = CStr(My.Settings.ComHandShake)
    End Sub

    ''' <summary>
    ''' If one conversion fails, Exit Sub skips Save and Hide and the form stays open, but any
    ''' setting assigned before the failing line is already changed in memory.
    ''' </summary>
    Private Sub 保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存.Click
        ' ComPortName, ComBoudRate and ComDatabits are already written through their bindings as
        ' the user types. The other three are copied from their text boxes here.
        Try
            My.Settings.ComParity = CInt(Me.TextBox4.Text)
            My.Settings.ComStopBits = CInt(Me.TextBox5.Text)
            My.Settings.ComHandShake = CInt(Me.TextBox6.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        My.Settings.Save()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Hide keeps this form instance and its controls for reuse, and in-memory setting changes made
    ''' with Enter stay until saved or the program ends.
    ''' </summary>
    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じる.Click
        Me.Hide()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MsgBox(GetUseComNo())
    End Sub

    ''' <summary>
    ''' Queries the local machine (".") for Plug and Play entities in the given device class whose
    ''' Name contains "(COM", and appends each Name plus vbCrLf, returning an empty string when
    ''' nothing matches.
    ''' </summary>
    Private Function GetUseComNo() As String
        Dim wService As Object
        Dim Services As Object
        Dim Service As Object
        Dim lCount As Integer
        Dim wString As String
        Dim wComputerName As String
        Dim RtnString As String

        RtnString = ""

        'ローカルコンピュータを対象にします。(リモートの場合はコンピュータ名を指定してください）
        wComputerName = "."
        ' デバイスリストに対してコネクションを確立します。
        wService = GetObject("winmgmts:" & "\\" & wComputerName & "\root\cimv2")
        '指定されたデバイスタイプのプラグアンドプレイ エンティティの一覧を抽出します。
        Services = wService.ExecQuery("Select * from Win32_PNPEntity Where (ClassGuid = '{4D36E978-E325-11CE-BFC1-08002BE10318}') and (Name like '%(COM%)')")
        'ヒットデバイスの数を数えます。
        lCount = Services.Count

        wString = ""

        ' 各デバイスごとに個別実行
        For Each Service In Services

            If wString <> "" Then
                wString = wString & vbNewLine
            End If

            RtnString = RtnString + Service.Name + vbCrLf

        Next

        GetUseComNo = RtnString

    End Function
    ''' <summary>
    ''' Runs the same query as GetUseComNo, and DropDownList limits the user to the names found.
    ''' </summary>
    Private Sub SetComPort()

        Dim wService As Object
        Dim Services As Object
        Dim Service As Object
        Dim lCount As Integer
        Dim wString As String
        Dim wComputerName As String
        Dim RtnString As String

        RtnString = ""

        wComputerName = "."
        ' デバイスリストに対してコネクションを確立します。
        wService = GetObject("winmgmts:" & "\\" & wComputerName & "\root\cimv2")
        ' 指定されたデバイスタイプのプラグアンドプレイ エンティティの一覧を抽出します。
        Services = wService.ExecQuery("Select * from Win32_PNPEntity Where (ClassGuid = '{4D36E978-E325-11CE-BFC1-08002BE10318}') and (Name like '%(COM%)')")
        ' ヒットデバイスの数を数えます。
        lCount = Services.Count

        wString = ""

        With Me.ComPort
            .DropDownStyle = ComboBoxStyle.DropDownList

            ' 各デバイスごとに個別実行
            .Items.Clear()
            For Each Service In Services
                ' 名前の値を抽出します。(例："シリアル(COM)5")
                .Items.Add(Service.Name)
            Next
            ' 保存済みのポートを、なければ先頭要素を選択状態にする
            If .Items.Count > 0 Then
                ' Selecting an item raises SelectedIndexChanged, which saves that port's name and
                ' reopens the connection on it. The stored port is chosen when listed, otherwise
                ' the first one. With no ports found, nothing is selected and the connection is
                ' left alone.
                Dim sel As Integer = 0
                For i As Integer = 0 To .Items.Count - 1
                    ' The parentheses are part of the search, so a stored "COM5" matches "USB
                    ' Serial Device (COM5)" but not "(COM50)", and the first match wins.
                    If CStr(.Items(i)).Contains("(" & My.Settings.ComPortName & ")") Then
                        sel = i
                        Exit For
                    End If
                Next
                .SelectedIndex = sel
            End If

        End With

    End Sub

    Private Sub ComPort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComPort.SelectedIndexChanged
        Dim idx1 As String
        Dim idx2 As String
        idx1 = InStrRev(ComPort.Text, "(")
        idx2 = InStrRev(ComPort.Text, ")")
        ' InStrRev gives 1-based positions, and Substring counts from 0, so the text between the
        ' last "(" and ")" is taken. For "X (COM5)", idx1 = 3 and idx2 = 8, and Substring(3, 4)
        ' yields "COM5".
        My.Settings.ComPortName = ComPort.Text.Substring(idx1, idx2 - idx1 - 1)
        My.Settings.Save()
        TextBox2.Text = My.Settings.ComBoudRate
        TextBox3.Text = My.Settings.ComDatabits
        TextBox4.Text = CStr(My.Settings.ComParity)
        TextBox5.Text = CStr(My.Settings.ComStopBits)
        TextBox6.Text = CStr(My.Settings.ComHandShake)

        ' SerialPort does not allow PortName to change while the port is open, so it is closed
        ' before the new name is assigned.
        Data顧客.SP1.Close()
        Data顧客.SP1.PortName = My.Settings.ComPortName
        ' The boxes were just refilled from the settings, so SP1 gets the saved values, and a
        ' setting that CInt cannot convert raises here.
        Data顧客.SP1.BaudRate = CInt(TextBox2.Text)
        Data顧客.SP1.DataBits = CInt(TextBox3.Text)
        ' The stored integers are assigned directly as the Parity, StopBits and Handshake enum
        ' values.
        Data顧客.SP1.Parity = CInt(TextBox4.Text)
        Data顧客.SP1.StopBits = CInt(TextBox5.Text)
        Data顧客.SP1.Handshake = CInt(TextBox6.Text)

        ' DataName.Mess is emptied before Data顧客.Sirial_on is called with the new port settings.
        DataName.Mess.Text = ""
        Data顧客.Sirial_on()

    End Sub
End Class
