<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Data顧客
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
        Me.components = New System.ComponentModel.Container()
        Me.SP1 = New System.IO.Ports.SerialPort(Me.components)
        Me.着信 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.印刷 = New System.Windows.Forms.ToolStripButton()
        Me.印刷設定 = New System.Windows.Forms.ToolStripButton()
        Me.地図表示 = New System.Windows.Forms.ToolStripButton()
        Me.toSmall = New System.Windows.Forms.ToolStripButton()
        Me.SizeToNormal = New System.Windows.Forms.ToolStripButton()
        Me.ListNum = New System.Windows.Forms.ToolStripLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.No = New System.Windows.Forms.TextBox()
        Me.なまえ = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.名前 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Zip = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.市町村 = New System.Windows.Forms.TextBox()
        Me.番地 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.電話番号 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.メール = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.誕生日 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.初回来店日 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DateZenkai = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SpanMonth = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.SpanDay = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.来店回数 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ポイント = New System.Windows.Forms.Label()
        Me.DM予定 = New System.Windows.Forms.Label()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.表示 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.MenuStrip2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '着信
        '
        Me.着信.Enabled = True
        Me.着信.Interval = 500
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Title, Me.印刷, Me.印刷設定, Me.地図表示, Me.toSmall, Me.SizeToNormal, Me.ListNum})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(460, 24)
        Me.MenuStrip2.TabIndex = 0
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(84, 17)
        Me.Title.Text = "　顧客データ　"
        '
        '印刷
        '
        Me.印刷.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.印刷.Name = "印刷"
        Me.印刷.Size = New System.Drawing.Size(35, 17)
        Me.印刷.Text = "印刷"
        '
        '印刷設定
        '
        Me.印刷設定.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.印刷設定.Name = "印刷設定"
        Me.印刷設定.Size = New System.Drawing.Size(59, 17)
        Me.印刷設定.Text = "印刷設定"
        '
        '地図表示
        '
        Me.地図表示.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.地図表示.Name = "地図表示"
        Me.地図表示.Size = New System.Drawing.Size(35, 17)
        Me.地図表示.Text = "地図"
        '
        'toSmall
        '
        Me.toSmall.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.toSmall.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.toSmall.Name = "toSmall"
        Me.toSmall.Size = New System.Drawing.Size(27, 17)
        Me.toSmall.Text = "<<"
        Me.toSmall.Visible = False
        '
        'SizeToNormal
        '
        Me.SizeToNormal.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.SizeToNormal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SizeToNormal.Name = "SizeToNormal"
        Me.SizeToNormal.Size = New System.Drawing.Size(59, 17)
        Me.SizeToNormal.Text = "通常表示"
        Me.SizeToNormal.Visible = False
        '
        'ListNum
        '
        Me.ListNum.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ListNum.Name = "ListNum"
        Me.ListNum.Size = New System.Drawing.Size(29, 17)
        Me.ListNum.Text = "○件"
        Me.ListNum.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Ivory
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.No)
        Me.Panel1.Controls.Add(Me.なまえ)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.名前)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Zip)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.市町村)
        Me.Panel1.Controls.Add(Me.番地)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.電話番号)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.メール)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.誕生日)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.初回来店日)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.DateZenkai)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.SpanMonth)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.SpanDay)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.来店回数)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.ポイント)
        Me.Panel1.Controls.Add(Me.DM予定)
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(460, 146)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 19)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "番号"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'No
        '
        Me.No.Location = New System.Drawing.Point(60, 6)
        Me.No.Name = "No"
        Me.No.Size = New System.Drawing.Size(70, 19)
        Me.No.TabIndex = 0
        '
        'なまえ
        '
        Me.なまえ.Location = New System.Drawing.Point(140, 6)
        Me.なまえ.Name = "なまえ"
        Me.なまえ.Size = New System.Drawing.Size(210, 19)
        Me.なまえ.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(3, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 19)
        Me.Label7.TabIndex = 101
        Me.Label7.Text = "名前"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '名前
        '
        Me.名前.Location = New System.Drawing.Point(60, 26)
        Me.名前.Name = "名前"
        Me.名前.Size = New System.Drawing.Size(290, 19)
        Me.名前.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 19)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "〒"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Zip
        '
        Me.Zip.Location = New System.Drawing.Point(60, 46)
        Me.Zip.Name = "Zip"
        Me.Zip.Size = New System.Drawing.Size(70, 19)
        Me.Zip.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(135, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 19)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "住所"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '市町村
        '
        Me.市町村.Location = New System.Drawing.Point(170, 46)
        Me.市町村.Name = "市町村"
        Me.市町村.Size = New System.Drawing.Size(180, 19)
        Me.市町村.TabIndex = 4
        '
        '番地
        '
        Me.番地.Location = New System.Drawing.Point(60, 66)
        Me.番地.Name = "番地"
        Me.番地.Size = New System.Drawing.Size(290, 19)
        Me.番地.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 20)
        Me.Label4.TabIndex = 104
        Me.Label4.Text = "電話番号"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '電話番号
        '
        Me.電話番号.FormattingEnabled = True
        Me.電話番号.Location = New System.Drawing.Point(60, 86)
        Me.電話番号.Name = "電話番号"
        Me.電話番号.Size = New System.Drawing.Size(125, 20)
        Me.電話番号.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(190, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 20)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "メール"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'メール
        '
        Me.メール.FormattingEnabled = True
        Me.メール.Location = New System.Drawing.Point(230, 86)
        Me.メール.Name = "メール"
        Me.メール.Size = New System.Drawing.Size(227, 20)
        Me.メール.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 18)
        Me.Label5.TabIndex = 106
        Me.Label5.Text = "誕生日"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '誕生日
        '
        Me.誕生日.BackColor = System.Drawing.Color.FloralWhite
        Me.誕生日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.誕生日.Location = New System.Drawing.Point(60, 107)
        Me.誕生日.Name = "誕生日"
        Me.誕生日.Size = New System.Drawing.Size(125, 18)
        Me.誕生日.TabIndex = 107
        Me.誕生日.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(190, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 18)
        Me.Label6.TabIndex = 108
        Me.Label6.Text = "初回来店日"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '初回来店日
        '
        Me.初回来店日.BackColor = System.Drawing.Color.FloralWhite
        Me.初回来店日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.初回来店日.Location = New System.Drawing.Point(260, 107)
        Me.初回来店日.Name = "初回来店日"
        Me.初回来店日.Size = New System.Drawing.Size(90, 18)
        Me.初回来店日.TabIndex = 109
        Me.初回来店日.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(3, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 18)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "前回来店日"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateZenkai
        '
        Me.DateZenkai.BackColor = System.Drawing.Color.FloralWhite
        Me.DateZenkai.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DateZenkai.Location = New System.Drawing.Point(75, 126)
        Me.DateZenkai.Name = "DateZenkai"
        Me.DateZenkai.Size = New System.Drawing.Size(110, 18)
        Me.DateZenkai.TabIndex = 111
        Me.DateZenkai.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(190, 126)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 18)
        Me.Label10.TabIndex = 112
        Me.Label10.Text = "来店間隔"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SpanMonth
        '
        Me.SpanMonth.BackColor = System.Drawing.Color.FloralWhite
        Me.SpanMonth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SpanMonth.Location = New System.Drawing.Point(250, 126)
        Me.SpanMonth.Name = "SpanMonth"
        Me.SpanMonth.Size = New System.Drawing.Size(30, 18)
        Me.SpanMonth.TabIndex = 113
        Me.SpanMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(280, 126)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 18)
        Me.Label19.TabIndex = 114
        Me.Label19.Text = "か月"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SpanDay
        '
        Me.SpanDay.BackColor = System.Drawing.Color.FloralWhite
        Me.SpanDay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SpanDay.Location = New System.Drawing.Point(310, 126)
        Me.SpanDay.Name = "SpanDay"
        Me.SpanDay.Size = New System.Drawing.Size(40, 18)
        Me.SpanDay.TabIndex = 115
        Me.SpanDay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(350, 126)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 18)
        Me.Label13.TabIndex = 116
        Me.Label13.Text = "日"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(355, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 19)
        Me.Label11.TabIndex = 117
        Me.Label11.Text = "来店回数"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '来店回数
        '
        Me.来店回数.BackColor = System.Drawing.Color.FloralWhite
        Me.来店回数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.来店回数.Location = New System.Drawing.Point(415, 6)
        Me.来店回数.Name = "来店回数"
        Me.来店回数.Size = New System.Drawing.Size(42, 19)
        Me.来店回数.TabIndex = 118
        Me.来店回数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(355, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 19)
        Me.Label8.TabIndex = 119
        Me.Label8.Text = "ポイント"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ポイント
        '
        Me.ポイント.BackColor = System.Drawing.Color.FloralWhite
        Me.ポイント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ポイント.Location = New System.Drawing.Point(415, 26)
        Me.ポイント.Name = "ポイント"
        Me.ポイント.Size = New System.Drawing.Size(42, 19)
        Me.ポイント.TabIndex = 120
        Me.ポイント.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DM予定
        '
        Me.DM予定.BackColor = System.Drawing.Color.FloralWhite
        Me.DM予定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DM予定.Location = New System.Drawing.Point(355, 46)
        Me.DM予定.Name = "DM予定"
        Me.DM予定.Size = New System.Drawing.Size(102, 19)
        Me.DM予定.TabIndex = 121
        Me.DM予定.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.表示})
        Me.DGV.Location = New System.Drawing.Point(6, 170)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(454, 150)
        Me.DGV.TabIndex = 2
        '
        '表示
        '
        Me.表示.HeaderText = ""
        Me.表示.Name = "表示"
        Me.表示.ReadOnly = True
        Me.表示.Text = "表示"
        Me.表示.UseColumnTextForButtonValue = True
        Me.表示.Width = 40
        '
        'data顧客
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(460, 170)
        Me.ControlBox = False
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Name = "data顧客"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "data顧客"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SP1 As System.IO.Ports.SerialPort
    Friend WithEvents 着信 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 印刷 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 印刷設定 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 地図表示 As System.Windows.Forms.ToolStripButton
    Friend WithEvents toSmall As System.Windows.Forms.ToolStripButton
    Friend WithEvents SizeToNormal As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListNum As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents No As System.Windows.Forms.TextBox
    Friend WithEvents なまえ As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 名前 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Zip As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 市町村 As System.Windows.Forms.TextBox
    Friend WithEvents 番地 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 電話番号 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents メール As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 誕生日 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 初回来店日 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DateZenkai As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SpanMonth As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents SpanDay As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents 来店回数 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ポイント As System.Windows.Forms.Label
    Friend WithEvents DM予定 As System.Windows.Forms.Label
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents 表示 As System.Windows.Forms.DataGridViewButtonColumn
End Class
