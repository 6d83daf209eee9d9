<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inp商品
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.中止 = New System.Windows.Forms.ToolStripButton()
        Me.保存 = New System.Windows.Forms.ToolStripButton()
        Me.削除 = New System.Windows.Forms.ToolStripButton()
        Me.データクリア = New System.Windows.Forms.ToolStripButton()
        Me.修正 = New System.Windows.Forms.ToolStripButton()
        Me.登録 = New System.Windows.Forms.ToolStripButton()
        Me.業務処理 = New System.Windows.Forms.ToolStripButton()
        Me.仕入処理 = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.件数 = New System.Windows.Forms.ToolStripLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.番号 = New System.Windows.Forms.TextBox()
        Me.コード = New System.Windows.Forms.TextBox()
        Me.商品名 = New System.Windows.Forms.TextBox()
        Me.原価 = New System.Windows.Forms.TextBox()
        Me.売価 = New System.Windows.Forms.TextBox()
        Me.在庫数 = New System.Windows.Forms.TextBox()
        Me.仕入数 = New System.Windows.Forms.TextBox()
        Me.販売数 = New System.Windows.Forms.TextBox()
        Me.業務使用 = New System.Windows.Forms.TextBox()
        Me.仕入個数 = New System.Windows.Forms.TextBox()
        Me.業務個数 = New System.Windows.Forms.TextBox()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.ggray
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Title, Me.件数, Me.中止, Me.保存, Me.削除, Me.データクリア, Me.修正, Me.登録, Me.業務処理, Me.仕入処理})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(860, 25)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.Color.YellowGreen
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Text = " 商品管理 "
        '
        '件数
        '
        Me.件数.Name = "件数"
        Me.件数.Text = "○件"
        '
        '中止
        '
        Me.中止.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.中止.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.中止.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.中止.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.中止.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.中止.Name = "中止"
        Me.中止.Text = "閉じる"
        '
        '保存
        '
        Me.保存.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.保存.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.保存.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.保存.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保存.Name = "保存"
        Me.保存.Text = "保存"
        '
        '削除
        '
        Me.削除.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.削除.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.削除.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.削除.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.削除.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.削除.Name = "削除"
        Me.削除.Text = "削除"
        '
        'データクリア
        '
        Me.データクリア.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.データクリア.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.データクリア.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.データクリア.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.データクリア.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.データクリア.Name = "データクリア"
        Me.データクリア.Text = "データクリア"
        '
        '修正
        '
        Me.修正.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.修正.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.修正.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.修正.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.修正.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.修正.Name = "修正"
        Me.修正.Text = "修正"
        '
        '登録
        '
        Me.登録.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.登録.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.登録.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.登録.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.登録.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.登録.Name = "登録"
        Me.登録.Text = "新規"
        '
        '業務処理
        '
        Me.業務処理.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.業務処理.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.業務処理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.業務処理.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.業務処理.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.業務処理.Name = "業務処理"
        Me.業務処理.Text = "業務"
        '
        '仕入処理
        '
        Me.仕入処理.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.仕入処理.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.仕入処理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.仕入処理.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.仕入処理.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.仕入処理.Name = "仕入処理"
        Me.仕入処理.Text = "仕入"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 19)
        Me.Label1.Text = "番号"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 19)
        Me.Label2.Text = "商品検索用"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(12, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 19)
        Me.Label3.Text = "コード"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(12, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 19)
        Me.Label4.Text = "商品名"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(12, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 19)
        Me.Label5.Text = "原価"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(12, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 19)
        Me.Label6.Text = "売価"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(12, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 19)
        Me.Label7.Text = "首期在庫"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(12, 165)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 19)
        Me.Label8.Text = "在庫数"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(12, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 19)
        Me.Label9.Text = "在庫金額"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(12, 190)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 19)
        Me.Label10.Text = "仕入数"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(12, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 19)
        Me.Label11.Text = "仕入金額"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(12, 215)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 19)
        Me.Label12.Text = "販売数"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(12, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 19)
        Me.Label13.Text = "販売金額"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Location = New System.Drawing.Point(12, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 19)
        Me.Label14.Text = "業務使用数"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(12, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 19)
        Me.Label15.Text = "適正在庫"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Location = New System.Drawing.Point(12, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 19)
        Me.Label16.Text = "締め日"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.Visible = False
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Location = New System.Drawing.Point(12, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 19)
        Me.Label17.Text = "ディーラー"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.Visible = False
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Location = New System.Drawing.Point(12, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 19)
        Me.Label18.Text = "カテゴリ"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label18.Visible = False
        '
        '番号
        '
        Me.番号.Location = New System.Drawing.Point(98, 40)
        Me.番号.Name = "番号"
        Me.番号.ReadOnly = True
        Me.番号.Size = New System.Drawing.Size(80, 19)
        Me.番号.TabIndex = 1
        '
        'コード
        '
        Me.コード.Location = New System.Drawing.Point(98, 65)
        Me.コード.Name = "コード"
        Me.コード.Size = New System.Drawing.Size(160, 19)
        Me.コード.TabIndex = 2
        '
        '商品名
        '
        Me.商品名.Location = New System.Drawing.Point(98, 90)
        Me.商品名.Name = "商品名"
        Me.商品名.Size = New System.Drawing.Size(160, 19)
        Me.商品名.TabIndex = 3
        '
        '原価
        '
        Me.原価.Location = New System.Drawing.Point(98, 115)
        Me.原価.Name = "原価"
        Me.原価.Size = New System.Drawing.Size(80, 19)
        Me.原価.TabIndex = 4
        '
        '売価
        '
        Me.売価.Location = New System.Drawing.Point(98, 140)
        Me.売価.Name = "売価"
        Me.売価.Size = New System.Drawing.Size(80, 19)
        Me.売価.TabIndex = 5
        '
        '在庫数
        '
        Me.在庫数.Location = New System.Drawing.Point(98, 165)
        Me.在庫数.Name = "在庫数"
        Me.在庫数.Size = New System.Drawing.Size(80, 19)
        Me.在庫数.TabIndex = 6
        '
        '仕入数
        '
        Me.仕入数.Location = New System.Drawing.Point(98, 190)
        Me.仕入数.Name = "仕入数"
        Me.仕入数.ReadOnly = True
        Me.仕入数.Size = New System.Drawing.Size(80, 19)
        Me.仕入数.TabIndex = 7
        '
        '販売数
        '
        Me.販売数.Location = New System.Drawing.Point(98, 215)
        Me.販売数.Name = "販売数"
        Me.販売数.ReadOnly = True
        Me.販売数.Size = New System.Drawing.Size(80, 19)
        Me.販売数.TabIndex = 8
        '
        '業務使用
        '
        Me.業務使用.Location = New System.Drawing.Point(98, 240)
        Me.業務使用.Name = "業務使用"
        Me.業務使用.ReadOnly = True
        Me.業務使用.Size = New System.Drawing.Size(80, 19)
        Me.業務使用.TabIndex = 9
        '
        '仕入個数
        '
        Me.仕入個数.Location = New System.Drawing.Point(184, 190)
        Me.仕入個数.Name = "仕入個数"
        Me.仕入個数.Size = New System.Drawing.Size(74, 19)
        Me.仕入個数.TabIndex = 10
        '
        '業務個数
        '
        Me.業務個数.Location = New System.Drawing.Point(184, 240)
        Me.業務個数.Name = "業務個数"
        Me.業務個数.Size = New System.Drawing.Size(74, 19)
        Me.業務個数.TabIndex = 11
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(270, 40)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(580, 400)
        Me.DGV.TabIndex = 12
        '
        'inp商品
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(860, 450)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.業務個数)
        Me.Controls.Add(Me.仕入個数)
        Me.Controls.Add(Me.業務使用)
        Me.Controls.Add(Me.販売数)
        Me.Controls.Add(Me.仕入数)
        Me.Controls.Add(Me.在庫数)
        Me.Controls.Add(Me.売価)
        Me.Controls.Add(Me.原価)
        Me.Controls.Add(Me.商品名)
        Me.Controls.Add(Me.コード)
        Me.Controls.Add(Me.番号)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "inp商品"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品管理"
        Me.TopMost = True
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 中止 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 削除 As System.Windows.Forms.ToolStripButton
    Friend WithEvents データクリア As System.Windows.Forms.ToolStripButton
    Friend WithEvents 修正 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 登録 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 業務処理 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 仕入処理 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 件数 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents 番号 As System.Windows.Forms.TextBox
    Friend WithEvents コード As System.Windows.Forms.TextBox
    Friend WithEvents 商品名 As System.Windows.Forms.TextBox
    Friend WithEvents 原価 As System.Windows.Forms.TextBox
    Friend WithEvents 売価 As System.Windows.Forms.TextBox
    Friend WithEvents 在庫数 As System.Windows.Forms.TextBox
    Friend WithEvents 仕入数 As System.Windows.Forms.TextBox
    Friend WithEvents 販売数 As System.Windows.Forms.TextBox
    Friend WithEvents 業務使用 As System.Windows.Forms.TextBox
    Friend WithEvents 仕入個数 As System.Windows.Forms.TextBox
    Friend WithEvents 業務個数 As System.Windows.Forms.TextBox
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
End Class
