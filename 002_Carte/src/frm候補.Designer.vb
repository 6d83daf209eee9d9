<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm候補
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm候補))
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Frm = New System.Windows.Forms.Label()
        Me.Obj = New System.Windows.Forms.Label()
        Me.NodataMess = New System.Windows.Forms.Label()
        Me.lbl_Index = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.SS = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV中止 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV編集 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel19 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel20 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.候補 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.閉じる = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.確定 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.データクリア = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.削除 = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel21 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel22 = New System.Windows.Forms.ToolStripLabel()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV
        '
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGV.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGV.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.ColumnHeadersVisible = False
        Me.DGV.Location = New System.Drawing.Point(0, 24)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.Size = New System.Drawing.Size(500, 201)
        Me.DGV.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(101, 334)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "一覧表示"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Frm
        '
        Me.Frm.AutoSize = True
        Me.Frm.Location = New System.Drawing.Point(237, 21)
        Me.Frm.Name = "Frm"
        Me.Frm.Size = New System.Drawing.Size(38, 12)
        Me.Frm.TabIndex = 5
        Me.Frm.Text = "Label1"
        '
        'Obj
        '
        Me.Obj.AutoSize = True
        Me.Obj.Location = New System.Drawing.Point(237, 9)
        Me.Obj.Name = "Obj"
        Me.Obj.Size = New System.Drawing.Size(38, 12)
        Me.Obj.TabIndex = 6
        Me.Obj.Text = "Label1"
        '
        'NodataMess
        '
        Me.NodataMess.AutoSize = True
        Me.NodataMess.Location = New System.Drawing.Point(68, 12)
        Me.NodataMess.Name = "NodataMess"
        Me.NodataMess.Size = New System.Drawing.Size(133, 12)
        Me.NodataMess.TabIndex = 7
        Me.NodataMess.Text = "該当するデータがありません"
        '
        'lbl_Index
        '
        Me.lbl_Index.AutoSize = True
        Me.lbl_Index.Location = New System.Drawing.Point(236, 33)
        Me.lbl_Index.Name = "lbl_Index"
        Me.lbl_Index.Size = New System.Drawing.Size(38, 12)
        Me.lbl_Index.TabIndex = 8
        Me.lbl_Index.Text = "Label1"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ygray
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SS, Me.ToolStripLabel16, Me.DGV中止, Me.ToolStripLabel3, Me.DGV保存, Me.ToolStripLabel4, Me.DGV編集, Me.ToolStripLabel5, Me.DGV削除, Me.ToolStripLabel15, Me.ToolStripLabel7, Me.ToolStripLabel17, Me.ToolStripLabel19, Me.ToolStripLabel2, Me.ToolStripLabel20, Me.ToolStripLabel1, Me.ToolStripLabel6, Me.ToolStripLabel8, Me.ToolStripButton1, Me.ToolStripLabel9, Me.ToolStripButton2})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 225)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(500, 25)
        Me.MenuStrip2.TabIndex = 126
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'SS
        '
        Me.SS.Name = "SS"
        Me.SS.Size = New System.Drawing.Size(12, 18)
        Me.SS.Text = " "
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(12, 18)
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
        Me.DGV中止.ToolTipText = "修正/削除を中止します"
        Me.DGV中止.Visible = False
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel3.Text = " "
        Me.ToolStripLabel3.Visible = False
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
        Me.DGV保存.Size = New System.Drawing.Size(35, 18)
        Me.DGV保存.Text = "保存"
        Me.DGV保存.ToolTipText = "データを保存します"
        Me.DGV保存.Visible = False
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel4.Text = " "
        Me.ToolStripLabel4.Visible = False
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
        Me.DGV編集.Size = New System.Drawing.Size(35, 18)
        Me.DGV編集.Text = "編集"
        Me.DGV編集.ToolTipText = "一覧表のデータを選択して編集します。"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(12, 18)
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
        Me.DGV削除.Size = New System.Drawing.Size(35, 18)
        Me.DGV削除.Text = "削除"
        Me.DGV削除.ToolTipText = "一覧表のデータを選択して削除します。"
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel15.Text = " "
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel7.Text = " "
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel17.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel17.Text = " "
        Me.ToolStripLabel17.Visible = False
        '
        'ToolStripLabel19
        '
        Me.ToolStripLabel19.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel19.Name = "ToolStripLabel19"
        Me.ToolStripLabel19.Size = New System.Drawing.Size(31, 18)
        Me.ToolStripLabel19.Text = "修正"
        Me.ToolStripLabel19.Visible = False
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel2.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel2.Text = " "
        '
        'ToolStripLabel20
        '
        Me.ToolStripLabel20.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel20.Name = "ToolStripLabel20"
        Me.ToolStripLabel20.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel20.Text = " "
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.OliveDrab
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(31, 18)
        Me.ToolStripLabel1.Text = "入力"
        Me.ToolStripLabel1.Visible = False
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel6.Text = " "
        Me.ToolStripLabel6.Visible = False
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel8.Text = " "
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.OliveDrab
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(48, 18)
        Me.ToolStripButton1.Text = "全表示"
        Me.ToolStripButton1.ToolTipText = "候補をすべて表示します"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel9.Text = " "
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.OliveDrab
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 18)
        Me.ToolStripButton2.Text = "クリア"
        Me.ToolStripButton2.ToolTipText = "入力内容をクリアします"
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label33.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label33.Location = New System.Drawing.Point(0, 188)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(500, 18)
        Me.Label33.TabIndex = 200
        Me.Label33.Text = "候　補"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '候補
        '
        Me.候補.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.候補.Location = New System.Drawing.Point(0, 206)
        Me.候補.Name = "候補"
        Me.候補.Size = New System.Drawing.Size(500, 19)
        Me.候補.TabIndex = 199
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.ggray
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel10, Me.ToolStripLabel11, Me.閉じる, Me.ToolStripLabel12, Me.確定, Me.ToolStripLabel13, Me.データクリア, Me.ToolStripLabel14, Me.削除, Me.Title, Me.ToolStripLabel21, Me.ToolStripLabel22})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(500, 25)
        Me.MenuStrip1.TabIndex = 201
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel10.Text = " "
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel11.Text = " "
        '
        '閉じる
        '
        Me.閉じる.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.閉じる.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.閉じる.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.閉じる.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.閉じる.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.閉じる.Image = CType(resources.GetObject("閉じる.Image"), System.Drawing.Image)
        Me.閉じる.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(23, 18)
        Me.閉じる.Text = "X"
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel12.Text = " "
        '
        '確定
        '
        Me.確定.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.確定.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.確定.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.確定.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.確定.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.確定.Image = My.Resources.Resources.ggray_revev
        Me.確定.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.確定.Name = "確定"
        Me.確定.Size = New System.Drawing.Size(35, 18)
        Me.確定.Text = "確定"
        Me.確定.Visible = False
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel13.Text = " "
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
        Me.データクリア.Visible = False
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel14.Text = " "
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
        Me.削除.Size = New System.Drawing.Size(58, 18)
        Me.削除.Text = "一つ削除"
        Me.削除.Visible = False
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(67, 18)
        Me.Title.Text = " 入力履歴 "
        '
        'ToolStripLabel21
        '
        Me.ToolStripLabel21.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel21.Name = "ToolStripLabel21"
        Me.ToolStripLabel21.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel21.Text = " "
        '
        'ToolStripLabel22
        '
        Me.ToolStripLabel22.Name = "ToolStripLabel22"
        Me.ToolStripLabel22.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel22.Text = " "
        '
        'frm候補
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ClientSize = New System.Drawing.Size(500, 250)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.候補)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.lbl_Index)
        Me.Controls.Add(Me.NodataMess)
        Me.Controls.Add(Me.Obj)
        Me.Controls.Add(Me.Frm)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm候補"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "入力アシスト"
        Me.TopMost = True
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Frm As System.Windows.Forms.Label
    Friend WithEvents Obj As System.Windows.Forms.Label
    Friend WithEvents NodataMess As System.Windows.Forms.Label
    Friend WithEvents lbl_Index As System.Windows.Forms.Label
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV中止 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV編集 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV削除 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SS As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel17 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel19 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel20 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents 候補 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 閉じる As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 確定 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents データクリア As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 削除 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel21 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel22 As System.Windows.Forms.ToolStripLabel
End Class
