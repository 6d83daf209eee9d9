<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Data商品
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Data商品))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.日付1 = New System.Windows.Forms.Label()
        Me.商品1 = New System.Windows.Forms.Label()
        Me.商品2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.日付2 = New System.Windows.Forms.Label()
        Me.商品3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.日付3 = New System.Windows.Forms.Label()
        Me.商品4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.日付4 = New System.Windows.Forms.Label()
        Me.商品5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.日付5 = New System.Windows.Forms.Label()
        Me.商品6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.日付6 = New System.Windows.Forms.Label()
        Me.商品7 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.日付7 = New System.Windows.Forms.Label()
        Me.商品8 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.日付8 = New System.Windows.Forms.Label()
        Me.商品9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.日付9 = New System.Windows.Forms.Label()
        Me.商品10 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.日付10 = New System.Windows.Forms.Label()
        Me.商品11 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.日付11 = New System.Windows.Forms.Label()
        Me.商品12 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.日付12 = New System.Windows.Forms.Label()
        Me.商品13 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.日付13 = New System.Windows.Forms.Label()
        Me.商品14 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.日付14 = New System.Windows.Forms.Label()
        Me.商品15 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.日付15 = New System.Windows.Forms.Label()
        Me.商品16 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.日付16 = New System.Windows.Forms.Label()
        Me.商品17 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.日付17 = New System.Windows.Forms.Label()
        Me.商品18 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.日付18 = New System.Windows.Forms.Label()
        Me.商品19 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.日付19 = New System.Windows.Forms.Label()
        Me.商品20 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.日付20 = New System.Windows.Forms.Label()
        Me.Inp = New System.Windows.Forms.TextBox()
        Me.検索 = New System.Windows.Forms.Button()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.中止 = New System.Windows.Forms.ToolStripButton()
        Me.中止Space = New System.Windows.Forms.ToolStripLabel()
        Me.削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.同じ = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.MenuStrip2.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(7, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 19)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "1"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付1
        '
        Me.日付1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付1.ForeColor = System.Drawing.Color.Black
        Me.日付1.Location = New System.Drawing.Point(26, 27)
        Me.日付1.Name = "日付1"
        Me.日付1.Size = New System.Drawing.Size(67, 19)
        Me.日付1.TabIndex = 25
        Me.日付1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品1
        '
        Me.商品1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品1.ForeColor = System.Drawing.Color.Black
        Me.商品1.Location = New System.Drawing.Point(93, 27)
        Me.商品1.Name = "商品1"
        Me.商品1.Size = New System.Drawing.Size(320, 19)
        Me.商品1.TabIndex = 27
        Me.商品1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '商品2
        '
        Me.商品2.BackColor = System.Drawing.Color.FloralWhite
        Me.商品2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品2.ForeColor = System.Drawing.Color.Black
        Me.商品2.Location = New System.Drawing.Point(93, 46)
        Me.商品2.Name = "商品2"
        Me.商品2.Size = New System.Drawing.Size(320, 19)
        Me.商品2.TabIndex = 30
        Me.商品2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(7, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 19)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付2
        '
        Me.日付2.BackColor = System.Drawing.Color.FloralWhite
        Me.日付2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付2.ForeColor = System.Drawing.Color.Black
        Me.日付2.Location = New System.Drawing.Point(26, 46)
        Me.日付2.Name = "日付2"
        Me.日付2.Size = New System.Drawing.Size(67, 19)
        Me.日付2.TabIndex = 28
        Me.日付2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品3
        '
        Me.商品3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品3.ForeColor = System.Drawing.Color.Black
        Me.商品3.Location = New System.Drawing.Point(93, 65)
        Me.商品3.Name = "商品3"
        Me.商品3.Size = New System.Drawing.Size(320, 19)
        Me.商品3.TabIndex = 33
        Me.商品3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(7, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 19)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "3"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付3
        '
        Me.日付3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付3.ForeColor = System.Drawing.Color.Black
        Me.日付3.Location = New System.Drawing.Point(26, 65)
        Me.日付3.Name = "日付3"
        Me.日付3.Size = New System.Drawing.Size(67, 19)
        Me.日付3.TabIndex = 31
        Me.日付3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品4
        '
        Me.商品4.BackColor = System.Drawing.Color.FloralWhite
        Me.商品4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品4.ForeColor = System.Drawing.Color.Black
        Me.商品4.Location = New System.Drawing.Point(93, 84)
        Me.商品4.Name = "商品4"
        Me.商品4.Size = New System.Drawing.Size(320, 19)
        Me.商品4.TabIndex = 36
        Me.商品4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FloralWhite
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(7, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 19)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付4
        '
        Me.日付4.BackColor = System.Drawing.Color.FloralWhite
        Me.日付4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付4.ForeColor = System.Drawing.Color.Black
        Me.日付4.Location = New System.Drawing.Point(26, 84)
        Me.日付4.Name = "日付4"
        Me.日付4.Size = New System.Drawing.Size(67, 19)
        Me.日付4.TabIndex = 34
        Me.日付4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品5
        '
        Me.商品5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品5.ForeColor = System.Drawing.Color.Black
        Me.商品5.Location = New System.Drawing.Point(93, 103)
        Me.商品5.Name = "商品5"
        Me.商品5.Size = New System.Drawing.Size(320, 19)
        Me.商品5.TabIndex = 39
        Me.商品5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(7, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 19)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "5"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付5
        '
        Me.日付5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付5.ForeColor = System.Drawing.Color.Black
        Me.日付5.Location = New System.Drawing.Point(26, 103)
        Me.日付5.Name = "日付5"
        Me.日付5.Size = New System.Drawing.Size(67, 19)
        Me.日付5.TabIndex = 37
        Me.日付5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品6
        '
        Me.商品6.BackColor = System.Drawing.Color.FloralWhite
        Me.商品6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品6.ForeColor = System.Drawing.Color.Black
        Me.商品6.Location = New System.Drawing.Point(93, 122)
        Me.商品6.Name = "商品6"
        Me.商品6.Size = New System.Drawing.Size(320, 19)
        Me.商品6.TabIndex = 42
        Me.商品6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FloralWhite
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(7, 122)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 19)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "6"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付6
        '
        Me.日付6.BackColor = System.Drawing.Color.FloralWhite
        Me.日付6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付6.ForeColor = System.Drawing.Color.Black
        Me.日付6.Location = New System.Drawing.Point(26, 122)
        Me.日付6.Name = "日付6"
        Me.日付6.Size = New System.Drawing.Size(67, 19)
        Me.日付6.TabIndex = 40
        Me.日付6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品7
        '
        Me.商品7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品7.ForeColor = System.Drawing.Color.Black
        Me.商品7.Location = New System.Drawing.Point(93, 141)
        Me.商品7.Name = "商品7"
        Me.商品7.Size = New System.Drawing.Size(320, 19)
        Me.商品7.TabIndex = 45
        Me.商品7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label19.Location = New System.Drawing.Point(7, 141)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 19)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "7"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付7
        '
        Me.日付7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付7.ForeColor = System.Drawing.Color.Black
        Me.日付7.Location = New System.Drawing.Point(26, 141)
        Me.日付7.Name = "日付7"
        Me.日付7.Size = New System.Drawing.Size(67, 19)
        Me.日付7.TabIndex = 43
        Me.日付7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品8
        '
        Me.商品8.BackColor = System.Drawing.Color.FloralWhite
        Me.商品8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品8.ForeColor = System.Drawing.Color.Black
        Me.商品8.Location = New System.Drawing.Point(93, 160)
        Me.商品8.Name = "商品8"
        Me.商品8.Size = New System.Drawing.Size(320, 19)
        Me.商品8.TabIndex = 48
        Me.商品8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FloralWhite
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label22.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label22.Location = New System.Drawing.Point(7, 160)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 19)
        Me.Label22.TabIndex = 47
        Me.Label22.Text = "8"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付8
        '
        Me.日付8.BackColor = System.Drawing.Color.FloralWhite
        Me.日付8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付8.ForeColor = System.Drawing.Color.Black
        Me.日付8.Location = New System.Drawing.Point(26, 160)
        Me.日付8.Name = "日付8"
        Me.日付8.Size = New System.Drawing.Size(67, 19)
        Me.日付8.TabIndex = 46
        Me.日付8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品9
        '
        Me.商品9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品9.ForeColor = System.Drawing.Color.Black
        Me.商品9.Location = New System.Drawing.Point(93, 179)
        Me.商品9.Name = "商品9"
        Me.商品9.Size = New System.Drawing.Size(320, 19)
        Me.商品9.TabIndex = 51
        Me.商品9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label25.Location = New System.Drawing.Point(7, 179)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 19)
        Me.Label25.TabIndex = 50
        Me.Label25.Text = "9"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付9
        '
        Me.日付9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付9.ForeColor = System.Drawing.Color.Black
        Me.日付9.Location = New System.Drawing.Point(26, 179)
        Me.日付9.Name = "日付9"
        Me.日付9.Size = New System.Drawing.Size(67, 19)
        Me.日付9.TabIndex = 49
        Me.日付9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品10
        '
        Me.商品10.BackColor = System.Drawing.Color.FloralWhite
        Me.商品10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品10.ForeColor = System.Drawing.Color.Black
        Me.商品10.Location = New System.Drawing.Point(93, 198)
        Me.商品10.Name = "商品10"
        Me.商品10.Size = New System.Drawing.Size(320, 19)
        Me.商品10.TabIndex = 54
        Me.商品10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FloralWhite
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label28.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label28.Location = New System.Drawing.Point(7, 198)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 19)
        Me.Label28.TabIndex = 53
        Me.Label28.Text = "10"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付10
        '
        Me.日付10.BackColor = System.Drawing.Color.FloralWhite
        Me.日付10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付10.ForeColor = System.Drawing.Color.Black
        Me.日付10.Location = New System.Drawing.Point(26, 198)
        Me.日付10.Name = "日付10"
        Me.日付10.Size = New System.Drawing.Size(67, 19)
        Me.日付10.TabIndex = 52
        Me.日付10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品11
        '
        Me.商品11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品11.ForeColor = System.Drawing.Color.Black
        Me.商品11.Location = New System.Drawing.Point(93, 217)
        Me.商品11.Name = "商品11"
        Me.商品11.Size = New System.Drawing.Size(320, 19)
        Me.商品11.TabIndex = 57
        Me.商品11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label31.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label31.Location = New System.Drawing.Point(7, 217)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 19)
        Me.Label31.TabIndex = 56
        Me.Label31.Text = "11"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付11
        '
        Me.日付11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付11.ForeColor = System.Drawing.Color.Black
        Me.日付11.Location = New System.Drawing.Point(26, 217)
        Me.日付11.Name = "日付11"
        Me.日付11.Size = New System.Drawing.Size(67, 19)
        Me.日付11.TabIndex = 55
        Me.日付11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品12
        '
        Me.商品12.BackColor = System.Drawing.Color.FloralWhite
        Me.商品12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品12.ForeColor = System.Drawing.Color.Black
        Me.商品12.Location = New System.Drawing.Point(93, 236)
        Me.商品12.Name = "商品12"
        Me.商品12.Size = New System.Drawing.Size(320, 19)
        Me.商品12.TabIndex = 60
        Me.商品12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FloralWhite
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label34.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label34.Location = New System.Drawing.Point(7, 236)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 19)
        Me.Label34.TabIndex = 59
        Me.Label34.Text = "12"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付12
        '
        Me.日付12.BackColor = System.Drawing.Color.FloralWhite
        Me.日付12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付12.ForeColor = System.Drawing.Color.Black
        Me.日付12.Location = New System.Drawing.Point(26, 236)
        Me.日付12.Name = "日付12"
        Me.日付12.Size = New System.Drawing.Size(67, 19)
        Me.日付12.TabIndex = 58
        Me.日付12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品13
        '
        Me.商品13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品13.ForeColor = System.Drawing.Color.Black
        Me.商品13.Location = New System.Drawing.Point(93, 255)
        Me.商品13.Name = "商品13"
        Me.商品13.Size = New System.Drawing.Size(320, 19)
        Me.商品13.TabIndex = 63
        Me.商品13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label37.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label37.Location = New System.Drawing.Point(7, 255)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 19)
        Me.Label37.TabIndex = 62
        Me.Label37.Text = "13"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付13
        '
        Me.日付13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付13.ForeColor = System.Drawing.Color.Black
        Me.日付13.Location = New System.Drawing.Point(26, 255)
        Me.日付13.Name = "日付13"
        Me.日付13.Size = New System.Drawing.Size(67, 19)
        Me.日付13.TabIndex = 61
        Me.日付13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品14
        '
        Me.商品14.BackColor = System.Drawing.Color.FloralWhite
        Me.商品14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品14.ForeColor = System.Drawing.Color.Black
        Me.商品14.Location = New System.Drawing.Point(93, 274)
        Me.商品14.Name = "商品14"
        Me.商品14.Size = New System.Drawing.Size(320, 19)
        Me.商品14.TabIndex = 66
        Me.商品14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FloralWhite
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label40.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label40.Location = New System.Drawing.Point(7, 274)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(19, 19)
        Me.Label40.TabIndex = 65
        Me.Label40.Text = "14"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付14
        '
        Me.日付14.BackColor = System.Drawing.Color.FloralWhite
        Me.日付14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付14.ForeColor = System.Drawing.Color.Black
        Me.日付14.Location = New System.Drawing.Point(26, 274)
        Me.日付14.Name = "日付14"
        Me.日付14.Size = New System.Drawing.Size(67, 19)
        Me.日付14.TabIndex = 64
        Me.日付14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品15
        '
        Me.商品15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品15.ForeColor = System.Drawing.Color.Black
        Me.商品15.Location = New System.Drawing.Point(93, 293)
        Me.商品15.Name = "商品15"
        Me.商品15.Size = New System.Drawing.Size(320, 19)
        Me.商品15.TabIndex = 69
        Me.商品15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label43.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label43.Location = New System.Drawing.Point(7, 293)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 19)
        Me.Label43.TabIndex = 68
        Me.Label43.Text = "15"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付15
        '
        Me.日付15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付15.ForeColor = System.Drawing.Color.Black
        Me.日付15.Location = New System.Drawing.Point(26, 293)
        Me.日付15.Name = "日付15"
        Me.日付15.Size = New System.Drawing.Size(67, 19)
        Me.日付15.TabIndex = 67
        Me.日付15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品16
        '
        Me.商品16.BackColor = System.Drawing.Color.FloralWhite
        Me.商品16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品16.ForeColor = System.Drawing.Color.Black
        Me.商品16.Location = New System.Drawing.Point(93, 312)
        Me.商品16.Name = "商品16"
        Me.商品16.Size = New System.Drawing.Size(320, 19)
        Me.商品16.TabIndex = 72
        Me.商品16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FloralWhite
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label46.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label46.Location = New System.Drawing.Point(7, 312)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(19, 19)
        Me.Label46.TabIndex = 71
        Me.Label46.Text = "16"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付16
        '
        Me.日付16.BackColor = System.Drawing.Color.FloralWhite
        Me.日付16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付16.ForeColor = System.Drawing.Color.Black
        Me.日付16.Location = New System.Drawing.Point(26, 312)
        Me.日付16.Name = "日付16"
        Me.日付16.Size = New System.Drawing.Size(67, 19)
        Me.日付16.TabIndex = 70
        Me.日付16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品17
        '
        Me.商品17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品17.ForeColor = System.Drawing.Color.Black
        Me.商品17.Location = New System.Drawing.Point(93, 331)
        Me.商品17.Name = "商品17"
        Me.商品17.Size = New System.Drawing.Size(320, 19)
        Me.商品17.TabIndex = 75
        Me.商品17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label49.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label49.Location = New System.Drawing.Point(7, 331)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 19)
        Me.Label49.TabIndex = 74
        Me.Label49.Text = "17"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付17
        '
        Me.日付17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付17.ForeColor = System.Drawing.Color.Black
        Me.日付17.Location = New System.Drawing.Point(26, 331)
        Me.日付17.Name = "日付17"
        Me.日付17.Size = New System.Drawing.Size(67, 19)
        Me.日付17.TabIndex = 73
        Me.日付17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品18
        '
        Me.商品18.BackColor = System.Drawing.Color.FloralWhite
        Me.商品18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品18.ForeColor = System.Drawing.Color.Black
        Me.商品18.Location = New System.Drawing.Point(93, 350)
        Me.商品18.Name = "商品18"
        Me.商品18.Size = New System.Drawing.Size(320, 19)
        Me.商品18.TabIndex = 78
        Me.商品18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.FloralWhite
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label52.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label52.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label52.Location = New System.Drawing.Point(7, 350)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(19, 19)
        Me.Label52.TabIndex = 77
        Me.Label52.Text = "18"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付18
        '
        Me.日付18.BackColor = System.Drawing.Color.FloralWhite
        Me.日付18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付18.ForeColor = System.Drawing.Color.Black
        Me.日付18.Location = New System.Drawing.Point(26, 350)
        Me.日付18.Name = "日付18"
        Me.日付18.Size = New System.Drawing.Size(67, 19)
        Me.日付18.TabIndex = 76
        Me.日付18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品19
        '
        Me.商品19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品19.ForeColor = System.Drawing.Color.Black
        Me.商品19.Location = New System.Drawing.Point(93, 369)
        Me.商品19.Name = "商品19"
        Me.商品19.Size = New System.Drawing.Size(320, 19)
        Me.商品19.TabIndex = 81
        Me.商品19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label55.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label55.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label55.Location = New System.Drawing.Point(7, 369)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(19, 19)
        Me.Label55.TabIndex = 80
        Me.Label55.Text = "19"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付19
        '
        Me.日付19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付19.ForeColor = System.Drawing.Color.Black
        Me.日付19.Location = New System.Drawing.Point(26, 369)
        Me.日付19.Name = "日付19"
        Me.日付19.Size = New System.Drawing.Size(67, 19)
        Me.日付19.TabIndex = 79
        Me.日付19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '商品20
        '
        Me.商品20.BackColor = System.Drawing.Color.FloralWhite
        Me.商品20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.商品20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.商品20.ForeColor = System.Drawing.Color.Black
        Me.商品20.Location = New System.Drawing.Point(93, 388)
        Me.商品20.Name = "商品20"
        Me.商品20.Size = New System.Drawing.Size(320, 19)
        Me.商品20.TabIndex = 84
        Me.商品20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.FloralWhite
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label58.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label58.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label58.Location = New System.Drawing.Point(7, 388)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(19, 19)
        Me.Label58.TabIndex = 83
        Me.Label58.Text = "20"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付20
        '
        Me.日付20.BackColor = System.Drawing.Color.FloralWhite
        Me.日付20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付20.ForeColor = System.Drawing.Color.Black
        Me.日付20.Location = New System.Drawing.Point(26, 388)
        Me.日付20.Name = "日付20"
        Me.日付20.Size = New System.Drawing.Size(67, 19)
        Me.日付20.TabIndex = 82
        Me.日付20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Inp
        '
        Me.Inp.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Inp.Location = New System.Drawing.Point(79, 3)
        Me.Inp.Name = "Inp"
        Me.Inp.Size = New System.Drawing.Size(104, 19)
        Me.Inp.TabIndex = 113
        '
        '検索
        '
        Me.検索.AutoSize = True
        Me.検索.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.検索.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.検索.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.検索.Location = New System.Drawing.Point(189, 1)
        Me.検索.Name = "検索"
        Me.検索.Size = New System.Drawing.Size(41, 23)
        Me.検索.TabIndex = 115
        Me.検索.Text = "検索"
        Me.検索.UseVisualStyleBackColor = True
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.pgray
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripLabel4, Me.ToolStripLabel3, Me.中止, Me.中止Space, Me.削除, Me.ToolStripLabel10, Me.同じ, Me.ToolStripLabel5, Me.Title, Me.ToolStripLabel2, Me.ToolStripLabel6})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(424, 24)
        Me.MenuStrip2.TabIndex = 111
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.Enabled = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel1.Text = " "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel3.Text = " "
        '
        '中止
        '
        Me.中止.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.中止.AutoSize = False
        Me.中止.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.中止.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.中止.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.中止.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.中止.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.中止.Image = CType(resources.GetObject("中止.Image"), System.Drawing.Image)
        Me.中止.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.中止.Name = "中止"
        Me.中止.Size = New System.Drawing.Size(35, 17)
        Me.中止.Text = "中止"
        Me.中止.Visible = False
        '
        '中止Space
        '
        Me.中止Space.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.中止Space.Name = "中止Space"
        Me.中止Space.Size = New System.Drawing.Size(10, 17)
        Me.中止Space.Text = " "
        Me.中止Space.Visible = False
        '
        '削除
        '
        Me.削除.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.削除.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.削除.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.削除.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.削除.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.削除.Image = CType(resources.GetObject("削除.Image"), System.Drawing.Image)
        Me.削除.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.削除.Name = "削除"
        Me.削除.Size = New System.Drawing.Size(58, 17)
        Me.削除.Text = "一つ削除"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel10.Text = " "
        '
        '同じ
        '
        Me.同じ.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.同じ.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.同じ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.同じ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.同じ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.同じ.Image = CType(resources.GetObject("同じ.Image"), System.Drawing.Image)
        Me.同じ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.同じ.Name = "同じ"
        Me.同じ.Size = New System.Drawing.Size(47, 17)
        Me.同じ.Text = "リピート"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel5.Text = " "
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(41, 17)
        Me.Title.Text = " 商品 "
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel2.Enabled = False
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel2.Text = " "
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel6.Text = " "
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV.BackgroundColor = System.Drawing.Color.Beige
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(7, 27)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(410, 383)
        Me.DGV.TabIndex = 133
        Me.DGV.Visible = False
        '
        'Data商品
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(424, 410)
        Me.ControlBox = False
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.検索)
        Me.Controls.Add(Me.Inp)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.商品20)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.日付20)
        Me.Controls.Add(Me.商品19)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.日付19)
        Me.Controls.Add(Me.商品18)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.日付18)
        Me.Controls.Add(Me.商品17)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.日付17)
        Me.Controls.Add(Me.商品16)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.日付16)
        Me.Controls.Add(Me.商品15)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.日付15)
        Me.Controls.Add(Me.商品14)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.日付14)
        Me.Controls.Add(Me.商品13)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.日付13)
        Me.Controls.Add(Me.商品12)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.日付12)
        Me.Controls.Add(Me.商品11)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.日付11)
        Me.Controls.Add(Me.商品10)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.日付10)
        Me.Controls.Add(Me.商品9)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.日付9)
        Me.Controls.Add(Me.商品8)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.日付8)
        Me.Controls.Add(Me.商品7)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.日付7)
        Me.Controls.Add(Me.商品6)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.日付6)
        Me.Controls.Add(Me.商品5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.日付5)
        Me.Controls.Add(Me.商品4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.日付4)
        Me.Controls.Add(Me.商品3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.日付3)
        Me.Controls.Add(Me.商品2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.日付2)
        Me.Controls.Add(Me.商品1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.日付1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 396)
        Me.Name = "Data商品"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "　商　品"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label10 As Label
    Friend WithEvents 日付1 As Label
    Friend WithEvents 商品1 As Label
    Friend WithEvents 商品2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents 日付2 As Label
    Friend WithEvents 商品3 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents 日付3 As Label
    Friend WithEvents 商品4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents 日付4 As Label
    Friend WithEvents 商品5 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents 日付5 As Label
    Friend WithEvents 商品6 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents 日付6 As Label
    Friend WithEvents 商品7 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents 日付7 As Label
    Friend WithEvents 商品8 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents 日付8 As Label
    Friend WithEvents 商品9 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents 日付9 As Label
    Friend WithEvents 商品10 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents 日付10 As Label
    Friend WithEvents 商品11 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents 日付11 As Label
    Friend WithEvents 商品12 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents 日付12 As Label
    Friend WithEvents 商品13 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents 日付13 As Label
    Friend WithEvents 商品14 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents 日付14 As Label
    Friend WithEvents 商品15 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents 日付15 As Label
    Friend WithEvents 商品16 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents 日付16 As Label
    Friend WithEvents 商品17 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents 日付17 As Label
    Friend WithEvents 商品18 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents 日付18 As Label
    Friend WithEvents 商品19 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents 日付19 As Label
    Friend WithEvents 商品20 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents 日付20 As Label
    Friend WithEvents MenuStrip2 As MenuStrip
    Friend WithEvents ToolStripLabel4 As ToolStripLabel
    Friend WithEvents 中止Space As ToolStripLabel
    Friend WithEvents 削除 As ToolStripButton
    Friend WithEvents ToolStripLabel10 As ToolStripLabel
    Friend WithEvents ToolStripLabel5 As ToolStripLabel
    Friend WithEvents ToolStripLabel6 As ToolStripLabel
    Friend WithEvents Title As ToolStripLabel
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents 同じ As ToolStripButton
    Friend WithEvents ToolStripLabel3 As ToolStripLabel
    Friend WithEvents 中止 As ToolStripButton
    Friend WithEvents Inp As TextBox
    Friend WithEvents 検索 As Button
    Public WithEvents DGV As DataGridView
End Class
