<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inp支出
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inp支出))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.obj = New System.Windows.Forms.Label()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Rec_Num = New System.Windows.Forms.Label()
        Me.増減 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.メモ = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.按分 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.口座 = New System.Windows.Forms.ComboBox()
        Me.金額 = New System.Windows.Forms.TextBox()
        Me.領収名 = New System.Windows.Forms.TextBox()
        Me.摘要 = New System.Windows.Forms.ComboBox()
        Me.Hiduke = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.増減修正 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.修正金額 = New System.Windows.Forms.TextBox()
        Me.候補 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV中止 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel33 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel44 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV編集 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel20 = New System.Windows.Forms.ToolStripLabel()
        Me.SS = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel21 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel22 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel23 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel24 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.中止 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.データクリア = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.同じ = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.Panel1.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.obj)
        Me.Panel1.Controls.Add(Me.DGV)
        Me.Panel1.Controls.Add(Me.Rec_Num)
        Me.Panel1.Controls.Add(Me.増減)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.メモ)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.按分)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.口座)
        Me.Panel1.Controls.Add(Me.金額)
        Me.Panel1.Controls.Add(Me.領収名)
        Me.Panel1.Controls.Add(Me.摘要)
        Me.Panel1.Controls.Add(Me.Hiduke)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(8, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(455, 593)
        Me.Panel1.TabIndex = 231
        '
        'obj
        '
        Me.obj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.obj.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.obj.ForeColor = System.Drawing.Color.DarkBlue
        Me.obj.Location = New System.Drawing.Point(227, 4)
        Me.obj.Name = "obj"
        Me.obj.Size = New System.Drawing.Size(43, 17)
        Me.obj.TabIndex = 256
        Me.obj.Text = "obj"
        Me.obj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.obj.Visible = False
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.AllowUserToResizeRows = False
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGV.BackgroundColor = System.Drawing.Color.Beige
        Me.DGV.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(4, 86)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(440, 504)
        Me.DGV.TabIndex = 232
        '
        'Rec_Num
        '
        Me.Rec_Num.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Rec_Num.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Rec_Num.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rec_Num.Location = New System.Drawing.Point(178, 4)
        Me.Rec_Num.Name = "Rec_Num"
        Me.Rec_Num.Size = New System.Drawing.Size(43, 19)
        Me.Rec_Num.TabIndex = 254
        Me.Rec_Num.Text = "Rec_Num"
        Me.Rec_Num.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Rec_Num.Visible = False
        '
        '増減
        '
        Me.増減.ForeColor = System.Drawing.SystemColors.ControlText
        Me.増減.Location = New System.Drawing.Point(46, 43)
        Me.増減.Name = "増減"
        Me.増減.Size = New System.Drawing.Size(71, 21)
        Me.増減.TabIndex = 253
        Me.増減.Text = "支出"
        Me.ToolTip1.SetToolTip(Me.増減, "現金有高に対して足すのか引くのかを設定します")
        Me.増減.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(4, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 19)
        Me.Label7.TabIndex = 251
        Me.Label7.Text = "メ　モ"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Visible = False
        '
        'メモ
        '
        Me.メモ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.メモ.Location = New System.Drawing.Point(47, 65)
        Me.メモ.Name = "メモ"
        Me.メモ.Size = New System.Drawing.Size(380, 19)
        Me.メモ.TabIndex = 252
        Me.メモ.Visible = False
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(4, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 19)
        Me.Label6.TabIndex = 249
        Me.Label6.Text = "按　分"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label6.Visible = False
        '
        '按分
        '
        Me.按分.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.按分.Location = New System.Drawing.Point(47, 104)
        Me.按分.Name = "按分"
        Me.按分.Size = New System.Drawing.Size(34, 19)
        Me.按分.TabIndex = 250
        Me.按分.Visible = False
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(4, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 19)
        Me.Label2.TabIndex = 229
        Me.Label2.Text = "金　額"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(4, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 19)
        Me.Label4.TabIndex = 248
        Me.Label4.Text = "口　座"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(4, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 19)
        Me.Label5.TabIndex = 245
        Me.Label5.Text = "摘　要"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Visible = False
        '
        '口座
        '
        Me.口座.FormattingEnabled = True
        Me.口座.Location = New System.Drawing.Point(47, 84)
        Me.口座.Name = "口座"
        Me.口座.Size = New System.Drawing.Size(380, 20)
        Me.口座.TabIndex = 247
        Me.口座.Visible = False
        '
        '金額
        '
        Me.金額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.金額.Location = New System.Drawing.Point(117, 44)
        Me.金額.Name = "金額"
        Me.金額.Size = New System.Drawing.Size(310, 19)
        Me.金額.TabIndex = 246
        '
        '領収名
        '
        Me.領収名.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.領収名.Location = New System.Drawing.Point(47, 24)
        Me.領収名.Name = "領収名"
        Me.領収名.Size = New System.Drawing.Size(380, 19)
        Me.領収名.TabIndex = 239
        '
        '摘要
        '
        Me.摘要.FormattingEnabled = True
        Me.摘要.Location = New System.Drawing.Point(47, 64)
        Me.摘要.Name = "摘要"
        Me.摘要.Size = New System.Drawing.Size(380, 20)
        Me.摘要.TabIndex = 238
        Me.摘要.Visible = False
        '
        'Hiduke
        '
        Me.Hiduke.Location = New System.Drawing.Point(47, 4)
        Me.Hiduke.Name = "Hiduke"
        Me.Hiduke.Size = New System.Drawing.Size(125, 19)
        Me.Hiduke.TabIndex = 237
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(4, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 19)
        Me.Label3.TabIndex = 230
        Me.Label3.Text = "摘　要"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 19)
        Me.Label1.TabIndex = 228
        Me.Label1.Text = "日　付"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.UseAnimation = False
        '
        '増減修正
        '
        Me.増減修正.ForeColor = System.Drawing.SystemColors.ControlText
        Me.増減修正.Location = New System.Drawing.Point(369, 599)
        Me.増減修正.Name = "増減修正"
        Me.増減修正.Size = New System.Drawing.Size(40, 21)
        Me.増減修正.TabIndex = 257
        Me.増減修正.Text = "-"
        Me.ToolTip1.SetToolTip(Me.増減修正, "現金有高に対して足すのか引くのかを設定します")
        Me.増減修正.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label32.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label32.Location = New System.Drawing.Point(409, 580)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 18)
        Me.Label32.TabIndex = 241
        Me.Label32.Text = "金額"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label33.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label33.Location = New System.Drawing.Point(12, 580)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(355, 18)
        Me.Label33.TabIndex = 239
        Me.Label33.Text = "候　補"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '修正金額
        '
        Me.修正金額.Location = New System.Drawing.Point(409, 599)
        Me.修正金額.Name = "修正金額"
        Me.修正金額.Size = New System.Drawing.Size(41, 19)
        Me.修正金額.TabIndex = 238
        '
        '候補
        '
        Me.候補.Location = New System.Drawing.Point(12, 599)
        Me.候補.Name = "候補"
        Me.候補.Size = New System.Drawing.Size(356, 19)
        Me.候補.TabIndex = 237
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label34.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label34.Location = New System.Drawing.Point(369, 580)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 18)
        Me.Label34.TabIndex = 240
        Me.Label34.Text = "増減"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ygray
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel16, Me.DGV中止, Me.ToolStripLabel33, Me.DGV保存, Me.ToolStripLabel44, Me.DGV編集, Me.ToolStripLabel5, Me.DGV削除, Me.ToolStripLabel20, Me.SS, Me.ToolStripLabel21, Me.ToolStripLabel22, Me.ToolStripLabel23, Me.ToolStripLabel24})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 624)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(460, 24)
        Me.MenuStrip2.TabIndex = 256
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel16.Text = " "
        '
        'DGV中止
        '
        Me.DGV中止.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.DGV中止.AutoSize = False
        Me.DGV中止.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.DGV中止.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DGV中止.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DGV中止.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DGV中止.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.DGV中止.Image = CType(resources.GetObject("DGV中止.Image"), System.Drawing.Image)
        Me.DGV中止.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DGV中止.Name = "DGV中止"
        Me.DGV中止.Size = New System.Drawing.Size(35, 17)
        Me.DGV中止.Text = "中止"
        Me.DGV中止.Visible = False
        '
        'ToolStripLabel33
        '
        Me.ToolStripLabel33.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel33.Name = "ToolStripLabel33"
        Me.ToolStripLabel33.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel33.Text = " "
        Me.ToolStripLabel33.Visible = False
        '
        'DGV保存
        '
        Me.DGV保存.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.DGV保存.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.DGV保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DGV保存.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DGV保存.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DGV保存.Image = CType(resources.GetObject("DGV保存.Image"), System.Drawing.Image)
        Me.DGV保存.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DGV保存.Name = "DGV保存"
        Me.DGV保存.Size = New System.Drawing.Size(35, 17)
        Me.DGV保存.Text = "保存"
        Me.DGV保存.Visible = False
        '
        'ToolStripLabel44
        '
        Me.ToolStripLabel44.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel44.Name = "ToolStripLabel44"
        Me.ToolStripLabel44.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel44.Text = " "
        Me.ToolStripLabel44.Visible = False
        '
        'DGV編集
        '
        Me.DGV編集.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.DGV編集.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.DGV編集.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DGV編集.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DGV編集.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DGV編集.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.DGV編集.Image = CType(resources.GetObject("DGV編集.Image"), System.Drawing.Image)
        Me.DGV編集.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DGV編集.Name = "DGV編集"
        Me.DGV編集.Size = New System.Drawing.Size(35, 17)
        Me.DGV編集.Text = "編集"
        Me.DGV編集.ToolTipText = "一覧表のデータを選択して編集します。"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel5.Text = " "
        '
        'DGV削除
        '
        Me.DGV削除.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.DGV削除.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.DGV削除.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DGV削除.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DGV削除.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DGV削除.Image = CType(resources.GetObject("DGV削除.Image"), System.Drawing.Image)
        Me.DGV削除.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DGV削除.Name = "DGV削除"
        Me.DGV削除.Size = New System.Drawing.Size(35, 17)
        Me.DGV削除.Text = "削除"
        Me.DGV削除.ToolTipText = "一覧表のデータを選択して削除します。"
        '
        'ToolStripLabel20
        '
        Me.ToolStripLabel20.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel20.Name = "ToolStripLabel20"
        Me.ToolStripLabel20.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel20.Text = " "
        '
        'SS
        '
        Me.SS.Name = "SS"
        Me.SS.Size = New System.Drawing.Size(10, 17)
        Me.SS.Text = " "
        '
        'ToolStripLabel21
        '
        Me.ToolStripLabel21.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel21.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel21.Name = "ToolStripLabel21"
        Me.ToolStripLabel21.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel21.Text = " "
        '
        'ToolStripLabel22
        '
        Me.ToolStripLabel22.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel22.Name = "ToolStripLabel22"
        Me.ToolStripLabel22.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripLabel22.Text = "一覧表用"
        '
        'ToolStripLabel23
        '
        Me.ToolStripLabel23.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel23.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel23.Name = "ToolStripLabel23"
        Me.ToolStripLabel23.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel23.Text = " "
        '
        'ToolStripLabel24
        '
        Me.ToolStripLabel24.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel24.Name = "ToolStripLabel24"
        Me.ToolStripLabel24.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel24.Text = " "
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.ggray
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel8, Me.ToolStripLabel6, Me.中止, Me.ToolStripLabel7, Me.ToolStripLabel15, Me.保存, Me.ToolStripLabel1, Me.ToolStripLabel11, Me.データクリア, Me.ToolStripLabel9, Me.削除, Me.ToolStripLabel10, Me.同じ, Me.Title, Me.ToolStripLabel14})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(460, 24)
        Me.MenuStrip1.TabIndex = 98
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel8.Text = " "
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel6.Text = " "
        Me.ToolStripLabel6.Visible = False
        '
        '中止
        '
        Me.中止.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.中止.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.中止.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.中止.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.中止.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.中止.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.中止.Image = CType(resources.GetObject("中止.Image"), System.Drawing.Image)
        Me.中止.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.中止.Name = "中止"
        Me.中止.Size = New System.Drawing.Size(42, 17)
        Me.中止.Text = "閉じる"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel7.Text = " "
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel15.Text = " "
        '
        '保存
        '
        Me.保存.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.保存.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.保存.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.保存.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保存.Image = CType(resources.GetObject("保存.Image"), System.Drawing.Image)
        Me.保存.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.保存.Name = "保存"
        Me.保存.Size = New System.Drawing.Size(44, 17)
        Me.保存.Text = "記　録"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel1.Text = " "
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel11.Text = " "
        '
        'データクリア
        '
        Me.データクリア.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.データクリア.AutoSize = False
        Me.データクリア.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.データクリア.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.データクリア.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.データクリア.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.データクリア.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.データクリア.Image = CType(resources.GetObject("データクリア.Image"), System.Drawing.Image)
        Me.データクリア.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.データクリア.Name = "データクリア"
        Me.データクリア.Size = New System.Drawing.Size(67, 17)
        Me.データクリア.Text = "データクリア"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel9.Text = " "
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
        Me.削除.Visible = False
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
        Me.同じ.Size = New System.Drawing.Size(67, 17)
        Me.同じ.Text = "前回と同じ"
        Me.同じ.Visible = False
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(57, 17)
        Me.Title.Text = "領収処理"
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel14.Text = " "
        '
        'Inp支出
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(460, 648)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.修正金額)
        Me.Controls.Add(Me.候補)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.増減修正)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Inp支出"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "領収処理"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 中止 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents データクリア As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 削除 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 同じ As System.Windows.Forms.ToolStripButton
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 領収名 As System.Windows.Forms.TextBox
    Friend WithEvents 摘要 As System.Windows.Forms.ComboBox
    Friend WithEvents Hiduke As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 金額 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 口座 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents メモ As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 按分 As System.Windows.Forms.TextBox
    Friend WithEvents 増減 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Rec_Num As System.Windows.Forms.Label
    Friend WithEvents obj As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents 修正金額 As System.Windows.Forms.TextBox
    Friend WithEvents 候補 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV中止 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel33 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel44 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV編集 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV削除 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel20 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SS As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel21 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel22 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel23 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel24 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 増減修正 As System.Windows.Forms.Button
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
End Class
