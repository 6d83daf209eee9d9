<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inp顧客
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inp顧客))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DGV_Clicked_obj = New System.Windows.Forms.Label()
        Me.元号 = New System.Windows.Forms.TextBox()
        Me.空白 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.日 = New System.Windows.Forms.TextBox()
        Me.月 = New System.Windows.Forms.TextBox()
        Me.西暦 = New System.Windows.Forms.Button()
        Me.平成 = New System.Windows.Forms.Button()
        Me.昭和 = New System.Windows.Forms.Button()
        Me.大正 = New System.Windows.Forms.Button()
        Me.明治 = New System.Windows.Forms.Button()
        Me.メール5 = New System.Windows.Forms.TextBox()
        Me.メール4 = New System.Windows.Forms.TextBox()
        Me.メール3 = New System.Windows.Forms.TextBox()
        Me.メール2 = New System.Windows.Forms.TextBox()
        Me.電話番号5 = New System.Windows.Forms.TextBox()
        Me.電話番号4 = New System.Windows.Forms.TextBox()
        Me.電話番号3 = New System.Windows.Forms.TextBox()
        Me.電話番号2 = New System.Windows.Forms.TextBox()
        Me.メール1 = New System.Windows.Forms.TextBox()
        Me.電話番号1 = New System.Windows.Forms.TextBox()
        Me.番地 = New System.Windows.Forms.TextBox()
        Me.市町村 = New System.Windows.Forms.TextBox()
        Me.年 = New System.Windows.Forms.TextBox()
        Me.なまえ = New System.Windows.Forms.TextBox()
        Me.名前 = New System.Windows.Forms.TextBox()
        Me.Zip = New System.Windows.Forms.TextBox()
        Me.No = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.中断 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.クリア = New System.Windows.Forms.ToolStripButton()
        Me.SS = New System.Windows.Forms.StatusStrip()
        Me.SSlbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.Panel1.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.SS.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.DGV_Clicked_obj)
        Me.Panel1.Controls.Add(Me.元号)
        Me.Panel1.Controls.Add(Me.空白)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.日)
        Me.Panel1.Controls.Add(Me.月)
        Me.Panel1.Controls.Add(Me.西暦)
        Me.Panel1.Controls.Add(Me.平成)
        Me.Panel1.Controls.Add(Me.昭和)
        Me.Panel1.Controls.Add(Me.大正)
        Me.Panel1.Controls.Add(Me.明治)
        Me.Panel1.Controls.Add(Me.メール5)
        Me.Panel1.Controls.Add(Me.メール4)
        Me.Panel1.Controls.Add(Me.メール3)
        Me.Panel1.Controls.Add(Me.メール2)
        Me.Panel1.Controls.Add(Me.電話番号5)
        Me.Panel1.Controls.Add(Me.電話番号4)
        Me.Panel1.Controls.Add(Me.電話番号3)
        Me.Panel1.Controls.Add(Me.電話番号2)
        Me.Panel1.Controls.Add(Me.メール1)
        Me.Panel1.Controls.Add(Me.電話番号1)
        Me.Panel1.Controls.Add(Me.番地)
        Me.Panel1.Controls.Add(Me.市町村)
        Me.Panel1.Controls.Add(Me.年)
        Me.Panel1.Controls.Add(Me.なまえ)
        Me.Panel1.Controls.Add(Me.名前)
        Me.Panel1.Controls.Add(Me.Zip)
        Me.Panel1.Controls.Add(Me.No)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(16, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(430, 232)
        Me.Panel1.TabIndex = 122
        '
        'DGV_Clicked_obj
        '
        Me.DGV_Clicked_obj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGV_Clicked_obj.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DGV_Clicked_obj.ForeColor = System.Drawing.Color.DarkBlue
        Me.DGV_Clicked_obj.Location = New System.Drawing.Point(3, 101)
        Me.DGV_Clicked_obj.Name = "DGV_Clicked_obj"
        Me.DGV_Clicked_obj.Size = New System.Drawing.Size(67, 19)
        Me.DGV_Clicked_obj.TabIndex = 137
        Me.DGV_Clicked_obj.Text = "DGVをクリックした際に　どのデーターかを判断するためにここに書く"
        Me.DGV_Clicked_obj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DGV_Clicked_obj.Visible = False
        '
        '元号
        '
        Me.元号.Location = New System.Drawing.Point(238, 185)
        Me.元号.Name = "元号"
        Me.元号.Size = New System.Drawing.Size(29, 19)
        Me.元号.TabIndex = 136
        Me.元号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '空白
        '
        Me.空白.Location = New System.Drawing.Point(180, 204)
        Me.空白.Name = "空白"
        Me.空白.Size = New System.Drawing.Size(37, 23)
        Me.空白.TabIndex = 135
        Me.空白.Text = "空白"
        Me.空白.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(399, 185)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 19)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "日"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(347, 185)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 19)
        Me.Label8.TabIndex = 133
        Me.Label8.Text = "月"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(300, 185)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 19)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "年"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日
        '
        Me.日.Location = New System.Drawing.Point(371, 185)
        Me.日.Name = "日"
        Me.日.Size = New System.Drawing.Size(29, 19)
        Me.日.TabIndex = 20
        Me.日.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '月
        '
        Me.月.Location = New System.Drawing.Point(323, 185)
        Me.月.Name = "月"
        Me.月.Size = New System.Drawing.Size(29, 19)
        Me.月.TabIndex = 19
        Me.月.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '西暦
        '
        Me.西暦.Location = New System.Drawing.Point(71, 204)
        Me.西暦.Name = "西暦"
        Me.西暦.Size = New System.Drawing.Size(37, 23)
        Me.西暦.TabIndex = 18
        Me.西暦.Text = "西暦"
        Me.西暦.UseVisualStyleBackColor = True
        '
        '平成
        '
        Me.平成.Location = New System.Drawing.Point(180, 183)
        Me.平成.Name = "平成"
        Me.平成.Size = New System.Drawing.Size(37, 23)
        Me.平成.TabIndex = 17
        Me.平成.Text = "平成"
        Me.平成.UseVisualStyleBackColor = True
        '
        '昭和
        '
        Me.昭和.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.昭和.Location = New System.Drawing.Point(144, 183)
        Me.昭和.Name = "昭和"
        Me.昭和.Size = New System.Drawing.Size(37, 23)
        Me.昭和.TabIndex = 16
        Me.昭和.Text = "昭和"
        Me.昭和.UseVisualStyleBackColor = True
        '
        '大正
        '
        Me.大正.Location = New System.Drawing.Point(108, 183)
        Me.大正.Name = "大正"
        Me.大正.Size = New System.Drawing.Size(37, 23)
        Me.大正.TabIndex = 126
        Me.大正.Text = "大正"
        Me.大正.UseVisualStyleBackColor = True
        '
        '明治
        '
        Me.明治.Location = New System.Drawing.Point(72, 183)
        Me.明治.Name = "明治"
        Me.明治.Size = New System.Drawing.Size(37, 23)
        Me.明治.TabIndex = 125
        Me.明治.Text = "明治"
        Me.明治.UseVisualStyleBackColor = True
        '
        'メール5
        '
        Me.メール5.Location = New System.Drawing.Point(250, 159)
        Me.メール5.Name = "メール5"
        Me.メール5.Size = New System.Drawing.Size(176, 19)
        Me.メール5.TabIndex = 15
        Me.メール5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'メール4
        '
        Me.メール4.Location = New System.Drawing.Point(250, 139)
        Me.メール4.Name = "メール4"
        Me.メール4.Size = New System.Drawing.Size(176, 19)
        Me.メール4.TabIndex = 13
        Me.メール4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'メール3
        '
        Me.メール3.Location = New System.Drawing.Point(250, 119)
        Me.メール3.Name = "メール3"
        Me.メール3.Size = New System.Drawing.Size(176, 19)
        Me.メール3.TabIndex = 11
        Me.メール3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'メール2
        '
        Me.メール2.Location = New System.Drawing.Point(250, 99)
        Me.メール2.Name = "メール2"
        Me.メール2.Size = New System.Drawing.Size(176, 19)
        Me.メール2.TabIndex = 9
        Me.メール2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '電話番号5
        '
        Me.電話番号5.Location = New System.Drawing.Point(71, 159)
        Me.電話番号5.Name = "電話番号5"
        Me.電話番号5.Size = New System.Drawing.Size(125, 19)
        Me.電話番号5.TabIndex = 14
        Me.電話番号5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '電話番号4
        '
        Me.電話番号4.Location = New System.Drawing.Point(71, 139)
        Me.電話番号4.Name = "電話番号4"
        Me.電話番号4.Size = New System.Drawing.Size(125, 19)
        Me.電話番号4.TabIndex = 12
        Me.電話番号4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '電話番号3
        '
        Me.電話番号3.Location = New System.Drawing.Point(71, 119)
        Me.電話番号3.Name = "電話番号3"
        Me.電話番号3.Size = New System.Drawing.Size(125, 19)
        Me.電話番号3.TabIndex = 10
        Me.電話番号3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '電話番号2
        '
        Me.電話番号2.Location = New System.Drawing.Point(71, 99)
        Me.電話番号2.Name = "電話番号2"
        Me.電話番号2.Size = New System.Drawing.Size(125, 19)
        Me.電話番号2.TabIndex = 8
        Me.電話番号2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'メール1
        '
        Me.メール1.Location = New System.Drawing.Point(250, 79)
        Me.メール1.Name = "メール1"
        Me.メール1.Size = New System.Drawing.Size(176, 19)
        Me.メール1.TabIndex = 7
        Me.メール1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '電話番号1
        '
        Me.電話番号1.Location = New System.Drawing.Point(71, 79)
        Me.電話番号1.Name = "電話番号1"
        Me.電話番号1.Size = New System.Drawing.Size(125, 19)
        Me.電話番号1.TabIndex = 6
        Me.電話番号1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '番地
        '
        Me.番地.Location = New System.Drawing.Point(71, 59)
        Me.番地.Name = "番地"
        Me.番地.Size = New System.Drawing.Size(357, 19)
        Me.番地.TabIndex = 5
        Me.番地.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '市町村
        '
        Me.市町村.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.市町村.Location = New System.Drawing.Point(71, 41)
        Me.市町村.Name = "市町村"
        Me.市町村.Size = New System.Drawing.Size(357, 19)
        Me.市町村.TabIndex = 4
        Me.市町村.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '年
        '
        Me.年.Location = New System.Drawing.Point(273, 185)
        Me.年.Name = "年"
        Me.年.Size = New System.Drawing.Size(29, 19)
        Me.年.TabIndex = 18
        Me.年.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'なまえ
        '
        Me.なまえ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.なまえ.Location = New System.Drawing.Point(171, 21)
        Me.なまえ.Name = "なまえ"
        Me.なまえ.Size = New System.Drawing.Size(257, 19)
        Me.なまえ.TabIndex = 2
        Me.なまえ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '名前
        '
        Me.名前.BackColor = System.Drawing.SystemColors.Window
        Me.名前.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.名前.Location = New System.Drawing.Point(171, 3)
        Me.名前.Name = "名前"
        Me.名前.Size = New System.Drawing.Size(257, 19)
        Me.名前.TabIndex = 1
        Me.名前.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Zip
        '
        Me.Zip.Location = New System.Drawing.Point(71, 22)
        Me.Zip.Name = "Zip"
        Me.Zip.Size = New System.Drawing.Size(58, 19)
        Me.Zip.TabIndex = 3
        Me.Zip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'No
        '
        Me.No.BackColor = System.Drawing.Color.White
        Me.No.ForeColor = System.Drawing.Color.Black
        Me.No.Location = New System.Drawing.Point(71, 3)
        Me.No.Name = "No"
        Me.No.Size = New System.Drawing.Size(58, 19)
        Me.No.TabIndex = 0
        Me.No.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(197, 79)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 19)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "メール"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(129, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 38)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "名前"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(3, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 19)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "誕生日"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(3, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 19)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "電話番号"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(3, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 38)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "住所"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(3, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 19)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "〒"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 19)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "番号"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(16, 262)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(430, 376)
        Me.DGV.TabIndex = 141
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ggray
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel8, Me.ToolStripLabel5, Me.ToolStripLabel9, Me.保存, Me.ToolStripLabel3, Me.中断, Me.ToolStripLabel12, Me.Title, Me.ToolStripLabel1, Me.クリア})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(460, 27)
        Me.MenuStrip2.TabIndex = 121
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(12, 20)
        Me.ToolStripLabel8.Text = " "
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(0, 20)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(12, 20)
        Me.ToolStripLabel9.Text = " "
        '
        '保存
        '
        Me.保存.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.保存.AutoSize = False
        Me.保存.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.保存.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.保存.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保存.Image = CType(resources.GetObject("保存.Image"), System.Drawing.Image)
        Me.保存.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.保存.Name = "保存"
        Me.保存.Size = New System.Drawing.Size(53, 20)
        Me.保存.Text = "　保存　"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel3.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(12, 20)
        Me.ToolStripLabel3.Text = " "
        '
        '中断
        '
        Me.中断.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.中断.AutoSize = False
        Me.中断.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.中断.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.中断.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.中断.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.中断.Image = CType(resources.GetObject("中断.Image"), System.Drawing.Image)
        Me.中断.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.中断.Name = "中断"
        Me.中断.Size = New System.Drawing.Size(53, 20)
        Me.中断.Text = "　中断　"
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(12, 20)
        Me.ToolStripLabel12.Text = " "
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(107, 20)
        Me.Title.Text = " 顧客データ　記入 "
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(12, 20)
        Me.ToolStripLabel1.Text = " "
        '
        'クリア
        '
        Me.クリア.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.クリア.AutoSize = False
        Me.クリア.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.クリア.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.クリア.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.クリア.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.クリア.Image = CType(resources.GetObject("クリア.Image"), System.Drawing.Image)
        Me.クリア.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.クリア.Name = "クリア"
        Me.クリア.Size = New System.Drawing.Size(53, 20)
        Me.クリア.Text = "　クリア　"
        '
        'SS
        '
        Me.SS.BackgroundImage = My.Resources.Resources.ggray
        Me.SS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.SS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SSlbl, Me.ToolStripLabel2, Me.ToolStripLabel4})
        Me.SS.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.SS.Location = New System.Drawing.Point(0, 383)
        Me.SS.Margin = New System.Windows.Forms.Padding(2)
        Me.SS.Name = "SS"
        Me.SS.Size = New System.Drawing.Size(460, 22)
        Me.SS.TabIndex = 137
        Me.SS.Text = "StatusStrip1"
        Me.SS.Visible = False
        '
        'SSlbl
        '
        Me.SSlbl.Name = "SSlbl"
        Me.SSlbl.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(12, 20)
        Me.ToolStripLabel2.Text = " "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(12, 20)
        Me.ToolStripLabel4.Text = " "
        '
        'inp顧客
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(460, 645)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.SS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "inp顧客"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.SS.ResumeLayout(False)
        Me.SS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 番地 As System.Windows.Forms.TextBox
    Friend WithEvents 市町村 As System.Windows.Forms.TextBox
    Friend WithEvents 年 As System.Windows.Forms.TextBox
    Friend WithEvents なまえ As System.Windows.Forms.TextBox
    Friend WithEvents 名前 As System.Windows.Forms.TextBox
    Friend WithEvents Zip As System.Windows.Forms.TextBox
    Friend WithEvents No As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 日 As System.Windows.Forms.TextBox
    Friend WithEvents 月 As System.Windows.Forms.TextBox
    Friend WithEvents 西暦 As System.Windows.Forms.Button
    Friend WithEvents 平成 As System.Windows.Forms.Button
    Friend WithEvents 昭和 As System.Windows.Forms.Button
    Friend WithEvents 大正 As System.Windows.Forms.Button
    Friend WithEvents 明治 As System.Windows.Forms.Button
    Friend WithEvents メール5 As System.Windows.Forms.TextBox
    Friend WithEvents メール4 As System.Windows.Forms.TextBox
    Friend WithEvents メール3 As System.Windows.Forms.TextBox
    Friend WithEvents メール2 As System.Windows.Forms.TextBox
    Friend WithEvents 電話番号5 As System.Windows.Forms.TextBox
    Friend WithEvents 電話番号4 As System.Windows.Forms.TextBox
    Friend WithEvents 電話番号3 As System.Windows.Forms.TextBox
    Friend WithEvents 電話番号2 As System.Windows.Forms.TextBox
    Friend WithEvents メール1 As System.Windows.Forms.TextBox
    Friend WithEvents 電話番号1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SS As System.Windows.Forms.StatusStrip
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents SSlbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 元号 As System.Windows.Forms.TextBox
    Friend WithEvents 空白 As System.Windows.Forms.Button
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV_Clicked_obj As System.Windows.Forms.Label
    Public WithEvents 保存 As System.Windows.Forms.ToolStripButton
    Public WithEvents 中断 As System.Windows.Forms.ToolStripButton
    Public WithEvents クリア As System.Windows.Forms.ToolStripButton
End Class
