<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class カルテ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(カルテ))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.担当名ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Max = New System.Windows.Forms.ToolStripButton()
        Me.Min = New System.Windows.Forms.ToolStripButton()
        Me.toEND = New System.Windows.Forms.ToolStripButton()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Ver = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.MS = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.App_End = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.Minimise = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.記入 = New System.Windows.Forms.ToolStripButton()
        Me.Licence = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.Theme = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.KanaKey = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.KokyakuData = New System.Windows.Forms.ToolStripMenuItem()
        Me.新規修正 = New System.Windows.Forms.ToolStripMenuItem()
        Me.顧客カード印字 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Kaikei = New System.Windows.Forms.ToolStripMenuItem()
        Me.レジ = New System.Windows.Forms.ToolStripMenuItem()
        Me.レジ締め = New System.Windows.Forms.ToolStripMenuItem()
        Me.売上集計表示 = New System.Windows.Forms.ToolStripMenuItem()
        Me.月別収支表示 = New System.Windows.Forms.ToolStripMenuItem()
        Me.支払領収 = New System.Windows.Forms.ToolStripMenuItem()
        Me.商品管理 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DirectMail = New System.Windows.Forms.ToolStripMenuItem()
        Me.DM印刷 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DM印刷設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.直接発行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.スタッフ = New System.Windows.Forms.ToolStripMenuItem()
        Me.シリアルポート = New System.Windows.Forms.ToolStripMenuItem()
        Me.SQLサーバ = New System.Windows.Forms.ToolStripMenuItem()
        Me.郵便番号辞書 = New System.Windows.Forms.ToolStripMenuItem()
        Me.バックアップフォルダの設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.言語ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.優先度ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.データ操作 = New System.Windows.Forms.ToolStripMenuItem()
        Me.データのバックアップ = New System.Windows.Forms.ToolStripMenuItem()
        Me.リストア = New System.Windows.Forms.ToolStripMenuItem()
        Me.予約操作 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.店舗選択 = New System.Windows.Forms.ToolStripMenuItem()
        Me.店舗フォルダの選択 = New System.Windows.Forms.ToolStripMenuItem()
        Me.店舗名の設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.本店ToolStripMenuItem = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.終了 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.TS = New System.Windows.Forms.ToolStrip()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataDir = New System.Windows.Forms.TextBox()
        Me.TimerBrincYoyaku = New System.Windows.Forms.Timer(Me.components)
        Me.月別売上表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MS.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(72, 22)
        Me.ToolStripLabel1.Text = "　カ　ル　テ　"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(41, 20)
        Me.ToolStripMenuItem1.Text = "設定"
        '
        '担当名ToolStripMenuItem
        '
        Me.担当名ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Max, Me.Min, Me.toEND})
        Me.担当名ToolStripMenuItem.Name = "担当名ToolStripMenuItem"
        Me.担当名ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.担当名ToolStripMenuItem.Text = "担当名"
        '
        'Max
        '
        Me.Max.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Max.AutoToolTip = False
        Me.Max.BackgroundImage = CType(resources.GetObject("Max.BackgroundImage"), System.Drawing.Image)
        Me.Max.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Max.Enabled = False
        Me.Max.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Max.ForeColor = System.Drawing.Color.White
        Me.Max.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Max.Name = "Max"
        Me.Max.Size = New System.Drawing.Size(25, 17)
        Me.Max.Text = ChrW(&HF032)
        Me.Max.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'Min
        '
        Me.Min.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Min.AutoToolTip = False
        Me.Min.BackgroundImage = CType(resources.GetObject("Min.BackgroundImage"), System.Drawing.Image)
        Me.Min.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Min.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Min.ForeColor = System.Drawing.Color.White
        Me.Min.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Min.Name = "Min"
        Me.Min.Size = New System.Drawing.Size(25, 17)
        Me.Min.Text = ChrW(&HF030)
        Me.Min.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.Min.ToolTipText = ChrW(&HF030)
        '
        'toEND
        '
        Me.toEND.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.toEND.BackColor = System.Drawing.SystemColors.Control
        Me.toEND.BackgroundImage = CType(resources.GetObject("toEND.BackgroundImage"), System.Drawing.Image)
        Me.toEND.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.toEND.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.toEND.ForeColor = System.Drawing.Color.White
        Me.toEND.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toEND.Name = "toEND"
        Me.toEND.Size = New System.Drawing.Size(25, 17)
        Me.toEND.Text = ChrW(&HF072)
        Me.toEND.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.toEND.ToolTipText = "カルテを終了します。"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Ver
        '
        Me.Ver.AutoSize = True
        Me.Ver.BackColor = System.Drawing.Color.Transparent
        Me.Ver.Location = New System.Drawing.Point(780, 14)
        Me.Ver.Name = "Ver"
        Me.Ver.Size = New System.Drawing.Size(29, 12)
        Me.Ver.TabIndex = 116
        Me.Ver.Text = "0001"
        Me.Ver.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(749, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 12)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Ver."
        Me.Label2.Visible = False
        '
        'Timer
        '
        Me.Timer.Enabled = True
        Me.Timer.Interval = 1000
        '
        'MS
        '
        Me.MS.AllowMerge = False
        Me.MS.AutoSize = False
        Me.MS.BackgroundImage = Global.Carte.My.Resources.Resources.LightGrayBlue
        Me.MS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel4, Me.ToolStripLabel9, Me.App_End, Me.ToolStripLabel10, Me.Minimise, Me.ToolStripLabel5, Me.記入, Me.Licence, Me.ToolStripLabel12, Me.ToolStripLabel2, Me.Theme, Me.ToolStripLabel3, Me.ToolStripLabel7, Me.KanaKey, Me.ToolStripLabel8, Me.ToolStripLabel15, Me.KokyakuData, Me.Kaikei, Me.商品管理, Me.DirectMail, Me.設定, Me.データ操作, Me.予約操作, Me.ToolStripLabel11, Me.店舗選択, Me.ToolStripLabel13, Me.終了, Me.ToolStripLabel6})
        Me.MS.Location = New System.Drawing.Point(0, 0)
        Me.MS.Name = "MS"
        Me.MS.Size = New System.Drawing.Size(967, 26)
        Me.MS.TabIndex = 112
        Me.MS.Text = "MenuStrip2"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(0, 19)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel9.Text = " "
        '
        'App_End
        '
        Me.App_End.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.App_End.AutoSize = False
        Me.App_End.BackColor = System.Drawing.Color.Transparent
        Me.App_End.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.App_End.CheckOnClick = True
        Me.App_End.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.App_End.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.App_End.Image = CType(resources.GetObject("App_End.Image"), System.Drawing.Image)
        Me.App_End.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.App_End.Name = "App_End"
        Me.App_End.Size = New System.Drawing.Size(23, 23)
        Me.App_End.Text = "X"
        Me.App_End.ToolTipText = "終了"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel10.Text = " "
        '
        'Minimise
        '
        Me.Minimise.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Minimise.AutoSize = False
        Me.Minimise.BackColor = System.Drawing.Color.Transparent
        Me.Minimise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Minimise.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Minimise.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Minimise.Image = CType(resources.GetObject("Minimise.Image"), System.Drawing.Image)
        Me.Minimise.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Minimise.Margin = New System.Windows.Forms.Padding(0)
        Me.Minimise.Name = "Minimise"
        Me.Minimise.Size = New System.Drawing.Size(23, 23)
        Me.Minimise.Text = "＿"
        Me.Minimise.ToolTipText = "最小"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel5.Text = " "
        '
        '記入
        '
        Me.記入.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.記入.AutoSize = False
        Me.記入.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.記入.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.記入.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.記入.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.記入.Image = CType(resources.GetObject("記入.Image"), System.Drawing.Image)
        Me.記入.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.記入.Name = "記入"
        Me.記入.Size = New System.Drawing.Size(35, 17)
        Me.記入.Text = "記入"
        Me.記入.Visible = False
        '
        'Licence
        '
        Me.Licence.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Licence.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Licence.Enabled = False
        Me.Licence.Name = "Licence"
        Me.Licence.Size = New System.Drawing.Size(13, 19)
        Me.Licence.Text = "  "
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel12.Enabled = False
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel12.Text = " "
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel2.Enabled = False
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel2.Text = " "
        '
        'Theme
        '
        Me.Theme.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Theme.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Theme.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Theme.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Theme.Name = "Theme"
        Me.Theme.Size = New System.Drawing.Size(78, 19)
        Me.Theme.Text = "SalonAppliB"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.ToolStripLabel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel3.Enabled = False
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel3.Text = " "
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel7.Text = " "
        '
        'KanaKey
        '
        Me.KanaKey.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.KanaKey.BackColor = System.Drawing.Color.Gainsboro
        Me.KanaKey.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.KanaKey.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.KanaKey.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.KanaKey.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.KanaKey.ForeColor = System.Drawing.Color.Gray
        Me.KanaKey.Image = CType(resources.GetObject("KanaKey.Image"), System.Drawing.Image)
        Me.KanaKey.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KanaKey.Name = "KanaKey"
        Me.KanaKey.Size = New System.Drawing.Size(61, 19)
        Me.KanaKey.Text = "候補入力"
        Me.KanaKey.ToolTipText = "ひらがなキーボード"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel8.Text = " "
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel15.Enabled = False
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel15.Text = " "
        '
        'KokyakuData
        '
        Me.KokyakuData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新規修正, Me.顧客カード印字})
        Me.KokyakuData.Name = "KokyakuData"
        Me.KokyakuData.Size = New System.Drawing.Size(69, 22)
        Me.KokyakuData.Text = "顧客データ"
        '
        '新規修正
        '
        Me.新規修正.Name = "新規修正"
        Me.新規修正.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.新規修正.Size = New System.Drawing.Size(147, 22)
        Me.新規修正.Text = "新規/修正"
        '
        '顧客カード印字
        '
        Me.顧客カード印字.Name = "顧客カード印字"
        Me.顧客カード印字.Size = New System.Drawing.Size(147, 22)
        Me.顧客カード印字.Text = "顧客カード印字"
        '
        'Kaikei
        '
        Me.Kaikei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.レジ, Me.レジ締め, Me.売上集計表示, Me.月別売上表示ToolStripMenuItem, Me.月別収支表示, Me.支払領収})
        Me.Kaikei.Name = "Kaikei"
        Me.Kaikei.Size = New System.Drawing.Size(43, 22)
        Me.Kaikei.Text = "会計"
        '
        'レジ
        '
        Me.レジ.Name = "レジ"
        Me.レジ.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.レジ.Size = New System.Drawing.Size(197, 22)
        Me.レジ.Text = "会計"
        '
        'レジ締め
        '
        Me.レジ締め.Name = "レジ締め"
        Me.レジ締め.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.レジ締め.Size = New System.Drawing.Size(197, 22)
        Me.レジ締め.Text = "レジ締め"
        '
        '売上集計表示
        '
        Me.売上集計表示.Name = "売上集計表示"
        Me.売上集計表示.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.売上集計表示.Size = New System.Drawing.Size(221, 22)
        Me.売上集計表示.Text = "月別簡易売上表示"
        '
        '月別収支表示
        '
        Me.月別収支表示.Name = "月別収支表示"
        Me.月別収支表示.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.月別収支表示.Size = New System.Drawing.Size(197, 22)
        Me.月別収支表示.Text = "月別収支表示"
        '
        '支払領収
        '
        Me.支払領収.Name = "支払領収"
        Me.支払領収.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.支払領収.Size = New System.Drawing.Size(197, 22)
        Me.支払領収.Text = "支払/領収"
        '
        '商品管理
        '
        Me.商品管理.Name = "商品管理"
        Me.商品管理.Size = New System.Drawing.Size(67, 22)
        Me.商品管理.Text = "商品管理"
        '
        'DirectMail
        '
        Me.DirectMail.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DM印刷, Me.DM印刷設定, Me.直接発行ToolStripMenuItem})
        Me.DirectMail.Name = "DirectMail"
        Me.DirectMail.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DirectMail.Size = New System.Drawing.Size(38, 22)
        Me.DirectMail.Text = "DM"
        '
        'DM印刷
        '
        Me.DM印刷.Name = "DM印刷"
        Me.DM印刷.Size = New System.Drawing.Size(222, 22)
        Me.DM印刷.Text = "検索して印刷"
        '
        'DM印刷設定
        '
        Me.DM印刷設定.Name = "DM印刷設定"
        Me.DM印刷設定.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.DM印刷設定.Size = New System.Drawing.Size(222, 22)
        Me.DM印刷設定.Text = "設定/このカルテの印刷"
        '
        '直接発行ToolStripMenuItem
        '
        Me.直接発行ToolStripMenuItem.Name = "直接発行ToolStripMenuItem"
        Me.直接発行ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.直接発行ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.直接発行ToolStripMenuItem.Text = "直接発行"
        '
        '設定
        '
        Me.設定.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.スタッフ, Me.シリアルポート, Me.SQLサーバ, Me.郵便番号辞書, Me.バックアップフォルダの設定, Me.言語ToolStripMenuItem, Me.優先度ToolStripMenuItem})
        Me.設定.Name = "設定"
        Me.設定.Size = New System.Drawing.Size(43, 22)
        Me.設定.Text = "設定"
        '
        'スタッフ
        '
        Me.スタッフ.Name = "スタッフ"
        Me.スタッフ.Size = New System.Drawing.Size(203, 22)
        Me.スタッフ.Text = "スタッフ"
        '
        'シリアルポート
        '
        Me.シリアルポート.Name = "シリアルポート"
        Me.シリアルポート.Size = New System.Drawing.Size(203, 22)
        Me.シリアルポート.Text = "シリアルポート"
        '
        'SQLサーバ
        '
        Me.SQLサーバ.Name = "SQLサーバ"
        Me.SQLサーバ.Size = New System.Drawing.Size(203, 22)
        Me.SQLサーバ.Text = "SQLサーバ　(要　再起動)"
        '
        '郵便番号辞書
        '
        Me.郵便番号辞書.Name = "郵便番号辞書"
        Me.郵便番号辞書.Size = New System.Drawing.Size(203, 22)
        Me.郵便番号辞書.Text = "郵便番号辞書の更新"
        '
        'バックアップフォルダの設定
        '
        Me.バックアップフォルダの設定.Name = "バックアップフォルダの設定"
        Me.バックアップフォルダの設定.Size = New System.Drawing.Size(203, 22)
        Me.バックアップフォルダの設定.Text = "バックアップフォルダの設定"
        '
        '言語ToolStripMenuItem
        '
        Me.言語ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JAToolStripMenuItem})
        Me.言語ToolStripMenuItem.Name = "言語ToolStripMenuItem"
        Me.言語ToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.言語ToolStripMenuItem.Text = "言語"
        '
        'JAToolStripMenuItem
        '
        Me.JAToolStripMenuItem.Name = "JAToolStripMenuItem"
        Me.JAToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.JAToolStripMenuItem.Text = "Japanease"
        '
        '優先度ToolStripMenuItem
        '
        Me.優先度ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox1})
        Me.優先度ToolStripMenuItem.Name = "優先度ToolStripMenuItem"
        Me.優先度ToolStripMenuItem.Size = New System.Drawing.Size(203, 22)
        Me.優先度ToolStripMenuItem.Text = "優先度"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 23)
        '
        'データ操作
        '
        Me.データ操作.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.データのバックアップ, Me.リストア})
        Me.データ操作.Name = "データ操作"
        Me.データ操作.Size = New System.Drawing.Size(69, 22)
        Me.データ操作.Text = "データ操作"
        '
        'データのバックアップ
        '
        Me.データのバックアップ.Name = "データのバックアップ"
        Me.データのバックアップ.Size = New System.Drawing.Size(127, 22)
        Me.データのバックアップ.Text = "バックアップ"
        '
        'リストア
        '
        Me.リストア.Name = "リストア"
        Me.リストア.Size = New System.Drawing.Size(127, 22)
        Me.リストア.Text = "リストア"
        '
        '予約操作
        '
        Me.予約操作.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.予約操作.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.予約操作.Name = "予約操作"
        Me.予約操作.Size = New System.Drawing.Size(61, 22)
        Me.予約操作.Text = "予 約 表"
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel11.Enabled = False
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel11.Text = " "
        '
        '店舗選択
        '
        Me.店舗選択.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.店舗選択.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.店舗選択.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.店舗フォルダの選択, Me.店舗名の設定})
        Me.店舗選択.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.店舗選択.Name = "店舗選択"
        Me.店舗選択.Size = New System.Drawing.Size(72, 22)
        Me.店舗選択.Text = "店舗選択 "
        '
        '店舗フォルダの選択
        '
        Me.店舗フォルダの選択.Name = "店舗フォルダの選択"
        Me.店舗フォルダの選択.Size = New System.Drawing.Size(148, 22)
        Me.店舗フォルダの選択.Text = "店舗の選択"
        '
        '店舗名の設定
        '
        Me.店舗名の設定.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.本店ToolStripMenuItem})
        Me.店舗名の設定.Name = "店舗名の設定"
        Me.店舗名の設定.Size = New System.Drawing.Size(148, 22)
        Me.店舗名の設定.Text = "店舗名の設定"
        '
        '本店ToolStripMenuItem
        '
        Me.本店ToolStripMenuItem.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!)
        Me.本店ToolStripMenuItem.Name = "本店ToolStripMenuItem"
        Me.本店ToolStripMenuItem.Size = New System.Drawing.Size(152, 23)
        Me.本店ToolStripMenuItem.Text = Global.Carte.My.MySettings.Default.ReVisitRate_Prn_Paper
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel13.Enabled = False
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(22, 19)
        Me.ToolStripLabel13.Text = " 　"
        '
        '終了
        '
        Me.終了.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.終了.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.終了.Name = "終了"
        Me.終了.Size = New System.Drawing.Size(55, 22)
        Me.終了.Text = "終　了"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 19)
        Me.ToolStripLabel6.Text = " "
        '
        'TS
        '
        Me.TS.BackgroundImage = Global.Carte.My.Resources.Resources.bgray
        Me.TS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TS.Location = New System.Drawing.Point(0, 828)
        Me.TS.Name = "TS"
        Me.TS.Size = New System.Drawing.Size(1394, 25)
        Me.TS.TabIndex = 2
        Me.TS.Text = "ToolStrip1"
        Me.TS.Visible = False
        '
        'DataDir
        '
        Me.DataDir.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.Carte.My.MySettings.Default, "AppDir", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DataDir.Location = New System.Drawing.Point(587, 29)
        Me.DataDir.Name = "DataDir"
        Me.DataDir.Size = New System.Drawing.Size(124, 19)
        Me.DataDir.TabIndex = 119
        Me.DataDir.Text = Global.Carte.My.MySettings.Default.AppDir
        Me.DataDir.Visible = False
        '
        'TimerBrincYoyaku
        '
        Me.TimerBrincYoyaku.Interval = 1000
        '
        '月別売上表示ToolStripMenuItem
        '
        Me.月別売上表示ToolStripMenuItem.Name = "月別売上表示ToolStripMenuItem"
        Me.月別売上表示ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.月別売上表示ToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.月別売上表示ToolStripMenuItem.Text = "月別売上表示"
        '
        'カルテ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = False
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(967, 181)
        Me.Controls.Add(Me.DataDir)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ver)
        Me.Controls.Add(Me.MS)
        Me.Controls.Add(Me.TS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "カルテ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "　カ ル テ"
        Me.MS.ResumeLayout(False)
        Me.MS.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TS As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents toEND As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Max As System.Windows.Forms.ToolStripButton
    Friend WithEvents Min As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 担当名ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MS As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents App_End As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Minimise As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 記入 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Theme As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 設定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents スタッフ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Licence As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 終了 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 商品管理 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Kaikei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents レジ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 売上集計表示 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 支払領収 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents レジ締め As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirectMail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DM印刷 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DM印刷設定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents シリアルポート As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents 月別収支表示 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 予約操作 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As Label
    Friend WithEvents Ver As Label
    Friend WithEvents Timer As Timer
    Friend WithEvents SQLサーバ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KokyakuData As ToolStripMenuItem
    Friend WithEvents 新規修正 As ToolStripMenuItem
    Public WithEvents KanaKey As ToolStripButton
    Friend WithEvents ToolStripLabel7 As ToolStripLabel
    Friend WithEvents DataDir As TextBox
    Friend WithEvents ToolStripLabel15 As ToolStripLabel
    Friend WithEvents 店舗選択 As ToolStripMenuItem
    Friend WithEvents 店舗フォルダの選択 As ToolStripMenuItem
    Friend WithEvents 店舗名の設定 As ToolStripMenuItem
    Friend WithEvents 本店ToolStripMenuItem As ToolStripTextBox
    Friend WithEvents ToolStripLabel11 As ToolStripLabel
    Friend WithEvents 郵便番号辞書 As ToolStripMenuItem
    Friend WithEvents データ操作 As ToolStripMenuItem
    Friend WithEvents バックアップフォルダの設定 As ToolStripMenuItem
    Friend WithEvents データのバックアップ As ToolStripMenuItem
    Friend WithEvents リストア As ToolStripMenuItem
    Friend WithEvents 顧客カード印字 As ToolStripMenuItem
    Friend WithEvents 言語ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 直接発行ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 優先度ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripComboBox1 As ToolStripComboBox
    Friend WithEvents TimerBrincYoyaku As Timer
    Friend WithEvents 月別売上表示ToolStripMenuItem As ToolStripMenuItem
End Class
