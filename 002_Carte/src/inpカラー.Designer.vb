Partial Class inpカラー
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inpカラー))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PB16 = New System.Windows.Forms.PictureBox()
        Me.PB15 = New System.Windows.Forms.PictureBox()
        Me.PB14 = New System.Windows.Forms.PictureBox()
        Me.PB13 = New System.Windows.Forms.PictureBox()
        Me.PB12 = New System.Windows.Forms.PictureBox()
        Me.PB11 = New System.Windows.Forms.PictureBox()
        Me.レジ項目2 = New System.Windows.Forms.TextBox()
        Me.レジ項目1 = New System.Windows.Forms.TextBox()
        Me.レジ項目 = New System.Windows.Forms.TextBox()
        Me.担当1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.金額2 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.C技術2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.金額1 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.C技術1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.金額 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.スタイル = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.薬液量6 = New System.Windows.Forms.TextBox()
        Me.薬液量5 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.タイム2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.C薬液8 = New System.Windows.Forms.TextBox()
        Me.C薬液7 = New System.Windows.Forms.TextBox()
        Me.C薬液6 = New System.Windows.Forms.TextBox()
        Me.C薬液5 = New System.Windows.Forms.TextBox()
        Me.薬液量8 = New System.Windows.Forms.TextBox()
        Me.薬液量7 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.薬液量2 = New System.Windows.Forms.TextBox()
        Me.薬液量1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.メモ = New System.Windows.Forms.TextBox()
        Me.タイム1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.日付 = New System.Windows.Forms.DateTimePicker()
        Me.C薬液4 = New System.Windows.Forms.TextBox()
        Me.C薬液3 = New System.Windows.Forms.TextBox()
        Me.C薬液2 = New System.Windows.Forms.TextBox()
        Me.C薬液1 = New System.Windows.Forms.TextBox()
        Me.薬液量4 = New System.Windows.Forms.TextBox()
        Me.薬液量3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LB16 = New System.Windows.Forms.Label()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.修正フラグ = New System.Windows.Forms.Label()
        Me.TxtBox = New System.Windows.Forms.Label()
        Me.obj = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.担当2 = New System.Windows.Forms.ComboBox()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.会計金額 = New System.Windows.Forms.TextBox()
        Me.候補 = New System.Windows.Forms.TextBox()
        Me.項目 = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel21 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.中止 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.データクリア = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.同じ = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV中止 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV編集 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel19 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel20 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel22 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel24 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel23 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel25 = New System.Windows.Forms.ToolStripLabel()
        Me.imgTurnLeft = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel26 = New System.Windows.Forms.ToolStripLabel()
        Me.imgTurnRight = New System.Windows.Forms.ToolStripButton()
        Me.SS = New System.Windows.Forms.ToolStripLabel()
        Me.Panel1.SuspendLayout()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PB16)
        Me.Panel1.Controls.Add(Me.PB15)
        Me.Panel1.Controls.Add(Me.PB14)
        Me.Panel1.Controls.Add(Me.PB13)
        Me.Panel1.Controls.Add(Me.PB12)
        Me.Panel1.Controls.Add(Me.PB11)
        Me.Panel1.Controls.Add(Me.レジ項目2)
        Me.Panel1.Controls.Add(Me.レジ項目1)
        Me.Panel1.Controls.Add(Me.レジ項目)
        Me.Panel1.Controls.Add(Me.担当1)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.金額2)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.C技術2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.金額1)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.C技術1)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.金額)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.スタイル)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.薬液量6)
        Me.Panel1.Controls.Add(Me.薬液量5)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.タイム2)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.C薬液8)
        Me.Panel1.Controls.Add(Me.C薬液7)
        Me.Panel1.Controls.Add(Me.C薬液6)
        Me.Panel1.Controls.Add(Me.C薬液5)
        Me.Panel1.Controls.Add(Me.薬液量8)
        Me.Panel1.Controls.Add(Me.薬液量7)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.薬液量2)
        Me.Panel1.Controls.Add(Me.薬液量1)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.メモ)
        Me.Panel1.Controls.Add(Me.タイム1)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.日付)
        Me.Panel1.Controls.Add(Me.C薬液4)
        Me.Panel1.Controls.Add(Me.C薬液3)
        Me.Panel1.Controls.Add(Me.C薬液2)
        Me.Panel1.Controls.Add(Me.C薬液1)
        Me.Panel1.Controls.Add(Me.薬液量4)
        Me.Panel1.Controls.Add(Me.薬液量3)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(0, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 815)
        Me.Panel1.TabIndex = 116
        Me.Panel1.Tag = "ss"
        '
        'PB16
        '
        Me.PB16.BackColor = System.Drawing.Color.Ivory
        Me.PB16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB16.Location = New System.Drawing.Point(489, 724)
        Me.PB16.Name = "PB16"
        Me.PB16.Size = New System.Drawing.Size(90, 90)
        Me.PB16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB16.TabIndex = 272
        Me.PB16.TabStop = False
        '
        'PB15
        '
        Me.PB15.BackColor = System.Drawing.Color.Ivory
        Me.PB15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB15.Location = New System.Drawing.Point(393, 724)
        Me.PB15.Name = "PB15"
        Me.PB15.Size = New System.Drawing.Size(90, 90)
        Me.PB15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB15.TabIndex = 271
        Me.PB15.TabStop = False
        '
        'PB14
        '
        Me.PB14.BackColor = System.Drawing.Color.Ivory
        Me.PB14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB14.Location = New System.Drawing.Point(297, 724)
        Me.PB14.Name = "PB14"
        Me.PB14.Size = New System.Drawing.Size(90, 90)
        Me.PB14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB14.TabIndex = 270
        Me.PB14.TabStop = False
        '
        'PB13
        '
        Me.PB13.BackColor = System.Drawing.Color.Ivory
        Me.PB13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB13.Location = New System.Drawing.Point(201, 724)
        Me.PB13.Name = "PB13"
        Me.PB13.Size = New System.Drawing.Size(90, 90)
        Me.PB13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB13.TabIndex = 269
        Me.PB13.TabStop = False
        '
        'PB12
        '
        Me.PB12.BackColor = System.Drawing.Color.Ivory
        Me.PB12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB12.Location = New System.Drawing.Point(105, 724)
        Me.PB12.Name = "PB12"
        Me.PB12.Size = New System.Drawing.Size(90, 90)
        Me.PB12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB12.TabIndex = 268
        Me.PB12.TabStop = False
        '
        'PB11
        '
        Me.PB11.BackColor = System.Drawing.Color.Ivory
        Me.PB11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB11.Location = New System.Drawing.Point(9, 724)
        Me.PB11.Name = "PB11"
        Me.PB11.Size = New System.Drawing.Size(90, 90)
        Me.PB11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB11.TabIndex = 267
        Me.PB11.TabStop = False
        '
        'レジ項目2
        '
        Me.レジ項目2.BackColor = System.Drawing.Color.White
        Me.レジ項目2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.レジ項目2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.レジ項目2.Location = New System.Drawing.Point(166, 431)
        Me.レジ項目2.Name = "レジ項目2"
        Me.レジ項目2.Size = New System.Drawing.Size(284, 31)
        Me.レジ項目2.TabIndex = 260
        '
        'レジ項目1
        '
        Me.レジ項目1.BackColor = System.Drawing.Color.White
        Me.レジ項目1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.レジ項目1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.レジ項目1.Location = New System.Drawing.Point(166, 171)
        Me.レジ項目1.Name = "レジ項目1"
        Me.レジ項目1.Size = New System.Drawing.Size(284, 31)
        Me.レジ項目1.TabIndex = 259
        '
        'レジ項目
        '
        Me.レジ項目.BackColor = System.Drawing.Color.White
        Me.レジ項目.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.レジ項目.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.レジ項目.Location = New System.Drawing.Point(166, 105)
        Me.レジ項目.Name = "レジ項目"
        Me.レジ項目.Size = New System.Drawing.Size(284, 31)
        Me.レジ項目.TabIndex = 258
        '
        '担当1
        '
        Me.担当1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.担当1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.担当1.Location = New System.Drawing.Point(98, 39)
        Me.担当1.Name = "担当1"
        Me.担当1.Size = New System.Drawing.Size(492, 31)
        Me.担当1.TabIndex = 257
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label26.Location = New System.Drawing.Point(98, 431)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(67, 31)
        Me.Label26.TabIndex = 254
        Me.Label26.Text = "レジ"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '金額2
        '
        Me.金額2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.金額2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.金額2.Location = New System.Drawing.Point(522, 431)
        Me.金額2.Name = "金額2"
        Me.金額2.Size = New System.Drawing.Size(65, 31)
        Me.金額2.TabIndex = 252
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label27.Location = New System.Drawing.Point(456, 431)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 31)
        Me.Label27.TabIndex = 253
        Me.Label27.Text = "金額"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(5, 399)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 26)
        Me.Label9.TabIndex = 251
        Me.Label9.Text = "技　術"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C技術2
        '
        Me.C技術2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C技術2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C技術2.Location = New System.Drawing.Point(98, 399)
        Me.C技術2.Name = "C技術2"
        Me.C技術2.Size = New System.Drawing.Size(489, 31)
        Me.C技術2.TabIndex = 250
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(98, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 31)
        Me.Label3.TabIndex = 248
        Me.Label3.Text = "レジ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '金額1
        '
        Me.金額1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.金額1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.金額1.Location = New System.Drawing.Point(522, 171)
        Me.金額1.Name = "金額1"
        Me.金額1.Size = New System.Drawing.Size(68, 31)
        Me.金額1.TabIndex = 8
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label28.Location = New System.Drawing.Point(455, 171)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 31)
        Me.Label28.TabIndex = 247
        Me.Label28.Text = "金額"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(8, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 31)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "担当者"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label29.Location = New System.Drawing.Point(5, 139)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(84, 31)
        Me.Label29.TabIndex = 245
        Me.Label29.Text = "技　術"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C技術1
        '
        Me.C技術1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C技術1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C技術1.Location = New System.Drawing.Point(98, 139)
        Me.C技術1.Name = "C技術1"
        Me.C技術1.Size = New System.Drawing.Size(492, 31)
        Me.C技術1.TabIndex = 6
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label23.Location = New System.Drawing.Point(98, 105)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 31)
        Me.Label23.TabIndex = 242
        Me.Label23.Text = "レジ"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '金額
        '
        Me.金額.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.金額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.金額.Location = New System.Drawing.Point(522, 106)
        Me.金額.Name = "金額"
        Me.金額.Size = New System.Drawing.Size(68, 31)
        Me.金額.TabIndex = 4
        Me.金額.Text = "000000"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(455, 105)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 31)
        Me.Label10.TabIndex = 241
        Me.Label10.Text = "金額"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(8, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 31)
        Me.Label4.TabIndex = 239
        Me.Label4.Text = "スタイル"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'スタイル
        '
        Me.スタイル.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.スタイル.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.スタイル.Location = New System.Drawing.Point(98, 73)
        Me.スタイル.Name = "スタイル"
        Me.スタイル.Size = New System.Drawing.Size(492, 31)
        Me.スタイル.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(553, 464)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(36, 130)
        Me.Button2.TabIndex = 220
        Me.Button2.Text = "↓"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(552, 204)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(36, 130)
        Me.Button1.TabIndex = 219
        Me.Button1.Text = "↓"
        Me.Button1.UseVisualStyleBackColor = True
        '
        '薬液量6
        '
        Me.薬液量6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量6.Location = New System.Drawing.Point(456, 497)
        Me.薬液量6.Name = "薬液量6"
        Me.薬液量6.Size = New System.Drawing.Size(72, 31)
        Me.薬液量6.TabIndex = 19
        '
        '薬液量5
        '
        Me.薬液量5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量5.Location = New System.Drawing.Point(456, 465)
        Me.薬液量5.Name = "薬液量5"
        Me.薬液量5.Size = New System.Drawing.Size(72, 31)
        Me.薬液量5.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FloralWhite
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(526, 561)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 31)
        Me.Label11.TabIndex = 209
        Me.Label11.Text = "g"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FloralWhite
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(526, 529)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 31)
        Me.Label12.TabIndex = 208
        Me.Label12.Text = "g"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FloralWhite
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(526, 497)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 31)
        Me.Label13.TabIndex = 207
        Me.Label13.Text = "g"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FloralWhite
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(526, 465)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 31)
        Me.Label24.TabIndex = 206
        Me.Label24.Text = "g"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'タイム2
        '
        Me.タイム2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.タイム2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.タイム2.Location = New System.Drawing.Point(98, 594)
        Me.タイム2.Multiline = True
        Me.タイム2.Name = "タイム2"
        Me.タイム2.Size = New System.Drawing.Size(489, 63)
        Me.タイム2.TabIndex = 24
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FloralWhite
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label25.Location = New System.Drawing.Point(5, 594)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 62)
        Me.Label25.TabIndex = 205
        Me.Label25.Text = "タイム"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C薬液8
        '
        Me.C薬液8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C薬液8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C薬液8.Location = New System.Drawing.Point(98, 561)
        Me.C薬液8.Name = "C薬液8"
        Me.C薬液8.Size = New System.Drawing.Size(352, 31)
        Me.C薬液8.TabIndex = 22
        '
        'C薬液7
        '
        Me.C薬液7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C薬液7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C薬液7.Location = New System.Drawing.Point(98, 529)
        Me.C薬液7.Name = "C薬液7"
        Me.C薬液7.Size = New System.Drawing.Size(352, 31)
        Me.C薬液7.TabIndex = 20
        '
        'C薬液6
        '
        Me.C薬液6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C薬液6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C薬液6.Location = New System.Drawing.Point(98, 497)
        Me.C薬液6.Name = "C薬液6"
        Me.C薬液6.Size = New System.Drawing.Size(352, 31)
        Me.C薬液6.TabIndex = 18
        '
        'C薬液5
        '
        Me.C薬液5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C薬液5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C薬液5.Location = New System.Drawing.Point(98, 465)
        Me.C薬液5.Name = "C薬液5"
        Me.C薬液5.Size = New System.Drawing.Size(352, 31)
        Me.C薬液5.TabIndex = 16
        '
        '薬液量8
        '
        Me.薬液量8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量8.Location = New System.Drawing.Point(456, 561)
        Me.薬液量8.Name = "薬液量8"
        Me.薬液量8.Size = New System.Drawing.Size(72, 31)
        Me.薬液量8.TabIndex = 23
        '
        '薬液量7
        '
        Me.薬液量7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量7.Location = New System.Drawing.Point(456, 529)
        Me.薬液量7.Name = "薬液量7"
        Me.薬液量7.Size = New System.Drawing.Size(72, 31)
        Me.薬液量7.TabIndex = 21
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FloralWhite
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label31.Location = New System.Drawing.Point(5, 561)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(84, 31)
        Me.Label31.TabIndex = 204
        Me.Label31.Text = "薬液8"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FloralWhite
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label32.Location = New System.Drawing.Point(5, 529)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(84, 31)
        Me.Label32.TabIndex = 203
        Me.Label32.Text = "薬液7"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FloralWhite
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label33.Location = New System.Drawing.Point(5, 497)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(84, 31)
        Me.Label33.TabIndex = 202
        Me.Label33.Text = "薬液6"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FloralWhite
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label34.Location = New System.Drawing.Point(5, 465)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(84, 31)
        Me.Label34.TabIndex = 201
        Me.Label34.Text = "薬液5"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '薬液量2
        '
        Me.薬液量2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量2.Location = New System.Drawing.Point(456, 237)
        Me.薬液量2.Name = "薬液量2"
        Me.薬液量2.Size = New System.Drawing.Size(72, 31)
        Me.薬液量2.TabIndex = 12
        '
        '薬液量1
        '
        Me.薬液量1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量1.Location = New System.Drawing.Point(456, 205)
        Me.薬液量1.Name = "薬液量1"
        Me.薬液量1.Size = New System.Drawing.Size(72, 31)
        Me.薬液量1.TabIndex = 10
        Me.薬液量1.Text = "0000"
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(526, 301)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(26, 31)
        Me.Label21.TabIndex = 145
        Me.Label21.Text = "g"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(526, 269)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 31)
        Me.Label19.TabIndex = 143
        Me.Label19.Text = "g"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(526, 237)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(26, 31)
        Me.Label17.TabIndex = 141
        Me.Label17.Text = "g"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(526, 205)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 31)
        Me.Label14.TabIndex = 139
        Me.Label14.Text = "g"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ
        '
        Me.メモ.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.メモ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.メモ.Location = New System.Drawing.Point(98, 659)
        Me.メモ.Multiline = True
        Me.メモ.Name = "メモ"
        Me.メモ.Size = New System.Drawing.Size(489, 63)
        Me.メモ.TabIndex = 26
        '
        'タイム1
        '
        Me.タイム1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.タイム1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.タイム1.Location = New System.Drawing.Point(98, 334)
        Me.タイム1.Multiline = True
        Me.タイム1.Name = "タイム1"
        Me.タイム1.Size = New System.Drawing.Size(489, 63)
        Me.タイム1.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(5, 658)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 62)
        Me.Label15.TabIndex = 123
        Me.Label15.Text = "メ　モ"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(5, 334)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 63)
        Me.Label16.TabIndex = 122
        Me.Label16.Text = "タイム"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 31)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "日　付"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付
        '
        Me.日付.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.日付.Location = New System.Drawing.Point(98, 5)
        Me.日付.Name = "日付"
        Me.日付.Size = New System.Drawing.Size(492, 31)
        Me.日付.TabIndex = 1
        '
        'C薬液4
        '
        Me.C薬液4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C薬液4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C薬液4.Location = New System.Drawing.Point(98, 301)
        Me.C薬液4.Name = "C薬液4"
        Me.C薬液4.Size = New System.Drawing.Size(352, 31)
        Me.C薬液4.TabIndex = 15
        '
        'C薬液3
        '
        Me.C薬液3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C薬液3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C薬液3.Location = New System.Drawing.Point(98, 269)
        Me.C薬液3.Name = "C薬液3"
        Me.C薬液3.Size = New System.Drawing.Size(352, 31)
        Me.C薬液3.TabIndex = 13
        '
        'C薬液2
        '
        Me.C薬液2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C薬液2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C薬液2.Location = New System.Drawing.Point(98, 237)
        Me.C薬液2.Name = "C薬液2"
        Me.C薬液2.Size = New System.Drawing.Size(352, 31)
        Me.C薬液2.TabIndex = 11
        '
        'C薬液1
        '
        Me.C薬液1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C薬液1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.C薬液1.Location = New System.Drawing.Point(98, 205)
        Me.C薬液1.Name = "C薬液1"
        Me.C薬液1.Size = New System.Drawing.Size(352, 31)
        Me.C薬液1.TabIndex = 9
        '
        '薬液量4
        '
        Me.薬液量4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量4.Location = New System.Drawing.Point(456, 301)
        Me.薬液量4.Name = "薬液量4"
        Me.薬液量4.Size = New System.Drawing.Size(72, 31)
        Me.薬液量4.TabIndex = 16
        '
        '薬液量3
        '
        Me.薬液量3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量3.Location = New System.Drawing.Point(456, 269)
        Me.薬液量3.Name = "薬液量3"
        Me.薬液量3.Size = New System.Drawing.Size(72, 31)
        Me.薬液量3.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(5, 301)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 31)
        Me.Label5.TabIndex = 117
        Me.Label5.Text = "薬液4"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(5, 269)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 31)
        Me.Label6.TabIndex = 116
        Me.Label6.Text = "薬液3"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(4, 237)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 31)
        Me.Label7.TabIndex = 115
        Me.Label7.Text = "薬液2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(5, 205)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 31)
        Me.Label8.TabIndex = 114
        Me.Label8.Text = "薬液1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB16
        '
        Me.LB16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB16.Location = New System.Drawing.Point(929, 85)
        Me.LB16.Name = "LB16"
        Me.LB16.Size = New System.Drawing.Size(10, 15)
        Me.LB16.TabIndex = 266
        Me.LB16.Visible = False
        '
        'LB15
        '
        Me.LB15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB15.Location = New System.Drawing.Point(929, 75)
        Me.LB15.Name = "LB15"
        Me.LB15.Size = New System.Drawing.Size(36, 10)
        Me.LB15.TabIndex = 265
        Me.LB15.Visible = False
        '
        'LB14
        '
        Me.LB14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB14.Location = New System.Drawing.Point(929, 63)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(36, 10)
        Me.LB14.TabIndex = 264
        Me.LB14.Visible = False
        '
        'LB11
        '
        Me.LB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB11.Location = New System.Drawing.Point(929, 26)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(10, 14)
        Me.LB11.TabIndex = 261
        Me.LB11.Visible = False
        '
        'LB12
        '
        Me.LB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB12.Location = New System.Drawing.Point(929, 38)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(10, 14)
        Me.LB12.TabIndex = 262
        Me.LB12.Visible = False
        '
        'LB13
        '
        Me.LB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB13.Location = New System.Drawing.Point(929, 49)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(10, 14)
        Me.LB13.TabIndex = 263
        Me.LB13.Visible = False
        '
        '修正フラグ
        '
        Me.修正フラグ.AutoSize = True
        Me.修正フラグ.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.修正フラグ.Location = New System.Drawing.Point(1031, 34)
        Me.修正フラグ.Name = "修正フラグ"
        Me.修正フラグ.Size = New System.Drawing.Size(109, 24)
        Me.修正フラグ.TabIndex = 186
        Me.修正フラグ.Text = "修正フラグ"
        Me.修正フラグ.Visible = False
        '
        'TxtBox
        '
        Me.TxtBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtBox.ForeColor = System.Drawing.Color.DarkBlue
        Me.TxtBox.Location = New System.Drawing.Point(555, 515)
        Me.TxtBox.Name = "TxtBox"
        Me.TxtBox.Size = New System.Drawing.Size(43, 15)
        Me.TxtBox.TabIndex = 256
        Me.TxtBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TxtBox.Visible = False
        '
        'obj
        '
        Me.obj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.obj.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.obj.ForeColor = System.Drawing.Color.DarkBlue
        Me.obj.Location = New System.Drawing.Point(663, 515)
        Me.obj.Name = "obj"
        Me.obj.Size = New System.Drawing.Size(43, 15)
        Me.obj.TabIndex = 226
        Me.obj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.obj.Visible = False
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label35.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label35.Location = New System.Drawing.Point(551, 487)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(43, 18)
        Me.Label35.TabIndex = 216
        Me.Label35.Text = "担当者"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '担当2
        '
        Me.担当2.FormattingEnabled = True
        Me.担当2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.担当2.Location = New System.Drawing.Point(595, 487)
        Me.担当2.Name = "担当2"
        Me.担当2.Size = New System.Drawing.Size(222, 20)
        Me.担当2.TabIndex = 15
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV.BackgroundColor = System.Drawing.Color.Beige
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DGV.Location = New System.Drawing.Point(596, 24)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(461, 811)
        Me.DGV.TabIndex = 188
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label22.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label22.Location = New System.Drawing.Point(1016, 796)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 18)
        Me.Label22.TabIndex = 194
        Me.Label22.Text = "金額"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label20.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label20.Location = New System.Drawing.Point(933, 796)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 18)
        Me.Label20.TabIndex = 193
        Me.Label20.Text = "項目"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label18.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label18.Location = New System.Drawing.Point(596, 796)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(336, 18)
        Me.Label18.TabIndex = 192
        Me.Label18.Text = "候　補"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '会計金額
        '
        Me.会計金額.Location = New System.Drawing.Point(1016, 816)
        Me.会計金額.Name = "会計金額"
        Me.会計金額.Size = New System.Drawing.Size(41, 19)
        Me.会計金額.TabIndex = 190
        Me.会計金額.Text = "000000"
        '
        '候補
        '
        Me.候補.Location = New System.Drawing.Point(596, 816)
        Me.候補.Name = "候補"
        Me.候補.Size = New System.Drawing.Size(338, 19)
        Me.候補.TabIndex = 189
        '
        '項目
        '
        Me.項目.FormattingEnabled = True
        Me.項目.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.項目.Location = New System.Drawing.Point(933, 815)
        Me.項目.Name = "項目"
        Me.項目.Size = New System.Drawing.Size(84, 20)
        Me.項目.TabIndex = 230
        Me.項目.Tag = "2"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.ggray
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel8, Me.ToolStripLabel21, Me.ToolStripLabel18, Me.ToolStripLabel7, Me.保存, Me.ToolStripLabel6, Me.ToolStripLabel11, Me.中止, Me.ToolStripLabel1, Me.データクリア, Me.ToolStripLabel9, Me.削除, Me.ToolStripLabel10, Me.同じ, Me.Title, Me.ToolStripLabel14, Me.ToolStripLabel12})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1060, 24)
        Me.MenuStrip1.TabIndex = 115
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
        'ToolStripLabel21
        '
        Me.ToolStripLabel21.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel21.Name = "ToolStripLabel21"
        Me.ToolStripLabel21.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel21.Text = " "
        Me.ToolStripLabel21.Visible = False
        '
        'ToolStripLabel18
        '
        Me.ToolStripLabel18.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel18.Name = "ToolStripLabel18"
        Me.ToolStripLabel18.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel18.Text = " "
        Me.ToolStripLabel18.Visible = False
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel7.Text = " "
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
        Me.保存.Size = New System.Drawing.Size(35, 17)
        Me.保存.Text = "保存"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel6.Text = " "
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel11.Text = " "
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
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel1.Text = " "
        '
        'データクリア
        '
        Me.データクリア.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.データクリア.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.データクリア.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.データクリア.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.データクリア.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.データクリア.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.データクリア.Image = CType(resources.GetObject("データクリア.Image"), System.Drawing.Image)
        Me.データクリア.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.データクリア.Name = "データクリア"
        Me.データクリア.Size = New System.Drawing.Size(80, 17)
        Me.データクリア.Text = "全データクリア"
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
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(82, 17)
        Me.Title.Text = " カラーの記入 "
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel14.Text = " "
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel12.Text = " "
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ygray
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel16, Me.DGV中止, Me.ToolStripLabel3, Me.DGV保存, Me.ToolStripLabel4, Me.DGV編集, Me.ToolStripLabel5, Me.DGV削除, Me.ToolStripLabel15, Me.ToolStripLabel17, Me.ToolStripLabel19, Me.ToolStripLabel2, Me.ToolStripLabel20, Me.ToolStripLabel22, Me.ToolStripLabel24, Me.ToolStripLabel23, Me.ToolStripLabel25, Me.imgTurnLeft, Me.ToolStripLabel26, Me.imgTurnRight, Me.SS})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 840)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(1060, 25)
        Me.MenuStrip2.TabIndex = 187
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(10, 18)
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
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(10, 18)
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
        Me.DGV保存.Visible = False
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(10, 18)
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
        Me.ToolStripLabel5.Size = New System.Drawing.Size(10, 18)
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
        Me.ToolStripLabel15.Size = New System.Drawing.Size(10, 18)
        Me.ToolStripLabel15.Text = " "
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel17.AutoSize = False
        Me.ToolStripLabel17.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(6, 18)
        '
        'ToolStripLabel19
        '
        Me.ToolStripLabel19.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel19.Name = "ToolStripLabel19"
        Me.ToolStripLabel19.Size = New System.Drawing.Size(57, 18)
        Me.ToolStripLabel19.Text = "一覧表用"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(6, 18)
        '
        'ToolStripLabel20
        '
        Me.ToolStripLabel20.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel20.Name = "ToolStripLabel20"
        Me.ToolStripLabel20.Size = New System.Drawing.Size(10, 18)
        Me.ToolStripLabel20.Text = " "
        '
        'ToolStripLabel22
        '
        Me.ToolStripLabel22.AutoSize = False
        Me.ToolStripLabel22.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel22.Name = "ToolStripLabel22"
        Me.ToolStripLabel22.Size = New System.Drawing.Size(6, 18)
        '
        'ToolStripLabel24
        '
        Me.ToolStripLabel24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel24.Name = "ToolStripLabel24"
        Me.ToolStripLabel24.Size = New System.Drawing.Size(81, 18)
        Me.ToolStripLabel24.Text = "全画像の回転"
        '
        'ToolStripLabel23
        '
        Me.ToolStripLabel23.AutoSize = False
        Me.ToolStripLabel23.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel23.Name = "ToolStripLabel23"
        Me.ToolStripLabel23.Size = New System.Drawing.Size(6, 18)
        '
        'ToolStripLabel25
        '
        Me.ToolStripLabel25.Name = "ToolStripLabel25"
        Me.ToolStripLabel25.Size = New System.Drawing.Size(10, 18)
        Me.ToolStripLabel25.Text = " "
        '
        'imgTurnLeft
        '
        Me.imgTurnLeft.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.imgTurnLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTurnLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.imgTurnLeft.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imgTurnLeft.Image = CType(resources.GetObject("imgTurnLeft.Image"), System.Drawing.Image)
        Me.imgTurnLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.imgTurnLeft.Name = "imgTurnLeft"
        Me.imgTurnLeft.Size = New System.Drawing.Size(48, 18)
        Me.imgTurnLeft.Text = "左回転"
        '
        'ToolStripLabel26
        '
        Me.ToolStripLabel26.Name = "ToolStripLabel26"
        Me.ToolStripLabel26.Size = New System.Drawing.Size(10, 18)
        Me.ToolStripLabel26.Text = " "
        '
        'imgTurnRight
        '
        Me.imgTurnRight.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.imgTurnRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTurnRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.imgTurnRight.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imgTurnRight.Image = CType(resources.GetObject("imgTurnRight.Image"), System.Drawing.Image)
        Me.imgTurnRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.imgTurnRight.Name = "imgTurnRight"
        Me.imgTurnRight.Size = New System.Drawing.Size(48, 18)
        Me.imgTurnRight.Text = "右回転"
        '
        'SS
        '
        Me.SS.Name = "SS"
        Me.SS.Size = New System.Drawing.Size(10, 18)
        Me.SS.Text = " "
        '
        'inpカラー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(1060, 865)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.項目)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TxtBox)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.LB16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.LB15)
        Me.Controls.Add(Me.会計金額)
        Me.Controls.Add(Me.LB14)
        Me.Controls.Add(Me.候補)
        Me.Controls.Add(Me.LB11)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.LB12)
        Me.Controls.Add(Me.LB13)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.担当2)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.obj)
        Me.Controls.Add(Me.修正フラグ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "inpカラー"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
