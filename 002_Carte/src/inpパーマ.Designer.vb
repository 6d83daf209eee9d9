Partial Class inpパーマ
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inpパーマ))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.薬液量8 = New System.Windows.Forms.TextBox()
        Me.薬液量7 = New System.Windows.Forms.TextBox()
        Me.薬液量6 = New System.Windows.Forms.TextBox()
        Me.薬液量5 = New System.Windows.Forms.TextBox()
        Me.薬液量4 = New System.Windows.Forms.TextBox()
        Me.薬液量3 = New System.Windows.Forms.TextBox()
        Me.薬液量2 = New System.Windows.Forms.TextBox()
        Me.PB16 = New System.Windows.Forms.PictureBox()
        Me.PB15 = New System.Windows.Forms.PictureBox()
        Me.PB14 = New System.Windows.Forms.PictureBox()
        Me.PB13 = New System.Windows.Forms.PictureBox()
        Me.PB12 = New System.Windows.Forms.PictureBox()
        Me.PB11 = New System.Windows.Forms.PictureBox()
        Me.G項目 = New System.Windows.Forms.TextBox()
        Me.S項目 = New System.Windows.Forms.TextBox()
        Me.主担当 = New System.Windows.Forms.TextBox()
        Me.G金額 = New System.Windows.Forms.TextBox()
        Me.S金額 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.薬液8 = New System.Windows.Forms.TextBox()
        Me.薬液7 = New System.Windows.Forms.TextBox()
        Me.薬液6 = New System.Windows.Forms.TextBox()
        Me.薬液5 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.施術6 = New System.Windows.Forms.TextBox()
        Me.施術5 = New System.Windows.Forms.TextBox()
        Me.パート16 = New System.Windows.Forms.Label()
        Me.パート15 = New System.Windows.Forms.Label()
        Me.パート6 = New System.Windows.Forms.TextBox()
        Me.パート5 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.薬液量1 = New System.Windows.Forms.TextBox()
        Me.施術4 = New System.Windows.Forms.TextBox()
        Me.施術3 = New System.Windows.Forms.TextBox()
        Me.施術2 = New System.Windows.Forms.TextBox()
        Me.施術1 = New System.Windows.Forms.TextBox()
        Me.メモ = New System.Windows.Forms.TextBox()
        Me.タイム = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.パート14 = New System.Windows.Forms.Label()
        Me.パート13 = New System.Windows.Forms.Label()
        Me.パート12 = New System.Windows.Forms.Label()
        Me.パート11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.パート4 = New System.Windows.Forms.TextBox()
        Me.パート3 = New System.Windows.Forms.TextBox()
        Me.パート2 = New System.Windows.Forms.TextBox()
        Me.パート1 = New System.Windows.Forms.TextBox()
        Me.日付 = New System.Windows.Forms.DateTimePicker()
        Me.技術 = New System.Windows.Forms.TextBox()
        Me.スタイル = New System.Windows.Forms.TextBox()
        Me.薬液4 = New System.Windows.Forms.TextBox()
        Me.薬液3 = New System.Windows.Forms.TextBox()
        Me.薬液2 = New System.Windows.Forms.TextBox()
        Me.薬液1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.修正フラグ = New System.Windows.Forms.Label()
        Me.obj = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.会計金額 = New System.Windows.Forms.TextBox()
        Me.候補 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.項目 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtBox = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel21 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.中止 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.データクリア = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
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
        Me.ToolStripLabel28 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel19 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel27 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel22 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel24 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel23 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel25 = New System.Windows.Forms.ToolStripLabel()
        Me.imgTurnLeft = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel26 = New System.Windows.Forms.ToolStripLabel()
        Me.imgTurnRight = New System.Windows.Forms.ToolStripButton()
        Me.LB16 = New System.Windows.Forms.Label()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.薬液量8)
        Me.Panel1.Controls.Add(Me.薬液量7)
        Me.Panel1.Controls.Add(Me.薬液量6)
        Me.Panel1.Controls.Add(Me.薬液量5)
        Me.Panel1.Controls.Add(Me.薬液量4)
        Me.Panel1.Controls.Add(Me.薬液量3)
        Me.Panel1.Controls.Add(Me.薬液量2)
        Me.Panel1.Controls.Add(Me.PB16)
        Me.Panel1.Controls.Add(Me.PB15)
        Me.Panel1.Controls.Add(Me.PB14)
        Me.Panel1.Controls.Add(Me.PB13)
        Me.Panel1.Controls.Add(Me.PB12)
        Me.Panel1.Controls.Add(Me.PB11)
        Me.Panel1.Controls.Add(Me.G項目)
        Me.Panel1.Controls.Add(Me.S項目)
        Me.Panel1.Controls.Add(Me.主担当)
        Me.Panel1.Controls.Add(Me.G金額)
        Me.Panel1.Controls.Add(Me.S金額)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.薬液8)
        Me.Panel1.Controls.Add(Me.薬液7)
        Me.Panel1.Controls.Add(Me.薬液6)
        Me.Panel1.Controls.Add(Me.薬液5)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.施術6)
        Me.Panel1.Controls.Add(Me.施術5)
        Me.Panel1.Controls.Add(Me.パート16)
        Me.Panel1.Controls.Add(Me.パート15)
        Me.Panel1.Controls.Add(Me.パート6)
        Me.Panel1.Controls.Add(Me.パート5)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.薬液量1)
        Me.Panel1.Controls.Add(Me.施術4)
        Me.Panel1.Controls.Add(Me.施術3)
        Me.Panel1.Controls.Add(Me.施術2)
        Me.Panel1.Controls.Add(Me.施術1)
        Me.Panel1.Controls.Add(Me.メモ)
        Me.Panel1.Controls.Add(Me.タイム)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.パート14)
        Me.Panel1.Controls.Add(Me.パート13)
        Me.Panel1.Controls.Add(Me.パート12)
        Me.Panel1.Controls.Add(Me.パート11)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.パート4)
        Me.Panel1.Controls.Add(Me.パート3)
        Me.Panel1.Controls.Add(Me.パート2)
        Me.Panel1.Controls.Add(Me.パート1)
        Me.Panel1.Controls.Add(Me.日付)
        Me.Panel1.Controls.Add(Me.技術)
        Me.Panel1.Controls.Add(Me.スタイル)
        Me.Panel1.Controls.Add(Me.薬液4)
        Me.Panel1.Controls.Add(Me.薬液3)
        Me.Panel1.Controls.Add(Me.薬液2)
        Me.Panel1.Controls.Add(Me.薬液1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(0, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 815)
        Me.Panel1.TabIndex = 113
        Me.Panel1.Tag = "ss"
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(525, 372)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(26, 31)
        Me.Label28.TabIndex = 212
        Me.Label28.Text = "g"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(525, 342)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(26, 31)
        Me.Label29.TabIndex = 211
        Me.Label29.Text = "g"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(525, 312)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 31)
        Me.Label30.TabIndex = 210
        Me.Label30.Text = "g"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(525, 283)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 31)
        Me.Label31.TabIndex = 209
        Me.Label31.Text = "g"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(525, 253)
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
        Me.Label19.Location = New System.Drawing.Point(525, 223)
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
        Me.Label17.Location = New System.Drawing.Point(525, 193)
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
        Me.Label14.Location = New System.Drawing.Point(525, 163)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 31)
        Me.Label14.TabIndex = 139
        Me.Label14.Text = "g"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '薬液量8
        '
        Me.薬液量8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量8.Location = New System.Drawing.Point(451, 372)
        Me.薬液量8.Name = "薬液量8"
        Me.薬液量8.Size = New System.Drawing.Size(72, 31)
        Me.薬液量8.TabIndex = 20
        '
        '薬液量7
        '
        Me.薬液量7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量7.Location = New System.Drawing.Point(451, 342)
        Me.薬液量7.Name = "薬液量7"
        Me.薬液量7.Size = New System.Drawing.Size(72, 31)
        Me.薬液量7.TabIndex = 18
        '
        '薬液量6
        '
        Me.薬液量6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量6.Location = New System.Drawing.Point(451, 312)
        Me.薬液量6.Name = "薬液量6"
        Me.薬液量6.Size = New System.Drawing.Size(72, 31)
        Me.薬液量6.TabIndex = 16
        '
        '薬液量5
        '
        Me.薬液量5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量5.Location = New System.Drawing.Point(451, 283)
        Me.薬液量5.Name = "薬液量5"
        Me.薬液量5.Size = New System.Drawing.Size(72, 31)
        Me.薬液量5.TabIndex = 14
        '
        '薬液量4
        '
        Me.薬液量4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量4.Location = New System.Drawing.Point(451, 253)
        Me.薬液量4.Name = "薬液量4"
        Me.薬液量4.Size = New System.Drawing.Size(72, 31)
        Me.薬液量4.TabIndex = 12
        '
        '薬液量3
        '
        Me.薬液量3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量3.Location = New System.Drawing.Point(451, 223)
        Me.薬液量3.Name = "薬液量3"
        Me.薬液量3.Size = New System.Drawing.Size(72, 31)
        Me.薬液量3.TabIndex = 10
        '
        '薬液量2
        '
        Me.薬液量2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量2.Location = New System.Drawing.Point(451, 193)
        Me.薬液量2.Name = "薬液量2"
        Me.薬液量2.Size = New System.Drawing.Size(72, 31)
        Me.薬液量2.TabIndex = 8
        '
        'PB16
        '
        Me.PB16.BackColor = System.Drawing.Color.Ivory
        Me.PB16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB16.Location = New System.Drawing.Point(492, 724)
        Me.PB16.Name = "PB16"
        Me.PB16.Size = New System.Drawing.Size(90, 90)
        Me.PB16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB16.TabIndex = 238
        Me.PB16.TabStop = False
        '
        'PB15
        '
        Me.PB15.BackColor = System.Drawing.Color.Ivory
        Me.PB15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB15.Location = New System.Drawing.Point(396, 724)
        Me.PB15.Name = "PB15"
        Me.PB15.Size = New System.Drawing.Size(90, 90)
        Me.PB15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB15.TabIndex = 188
        Me.PB15.TabStop = False
        '
        'PB14
        '
        Me.PB14.BackColor = System.Drawing.Color.Ivory
        Me.PB14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB14.Location = New System.Drawing.Point(300, 724)
        Me.PB14.Name = "PB14"
        Me.PB14.Size = New System.Drawing.Size(90, 90)
        Me.PB14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB14.TabIndex = 187
        Me.PB14.TabStop = False
        '
        'PB13
        '
        Me.PB13.BackColor = System.Drawing.Color.Ivory
        Me.PB13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB13.Location = New System.Drawing.Point(204, 724)
        Me.PB13.Name = "PB13"
        Me.PB13.Size = New System.Drawing.Size(90, 90)
        Me.PB13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB13.TabIndex = 150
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
        Me.PB12.TabIndex = 149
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
        Me.PB11.TabIndex = 148
        Me.PB11.TabStop = False
        '
        'G項目
        '
        Me.G項目.BackColor = System.Drawing.Color.White
        Me.G項目.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.G項目.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.G項目.Location = New System.Drawing.Point(166, 130)
        Me.G項目.Name = "G項目"
        Me.G項目.Size = New System.Drawing.Size(284, 31)
        Me.G項目.TabIndex = 237
        '
        'S項目
        '
        Me.S項目.BackColor = System.Drawing.Color.White
        Me.S項目.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.S項目.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.S項目.Location = New System.Drawing.Point(166, 67)
        Me.S項目.Name = "S項目"
        Me.S項目.Size = New System.Drawing.Size(284, 31)
        Me.S項目.TabIndex = 236
        '
        '主担当
        '
        Me.主担当.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.主担当.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.主担当.Location = New System.Drawing.Point(395, 4)
        Me.主担当.Name = "主担当"
        Me.主担当.Size = New System.Drawing.Size(189, 31)
        Me.主担当.TabIndex = 235
        '
        'G金額
        '
        Me.G金額.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.G金額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.G金額.Location = New System.Drawing.Point(519, 130)
        Me.G金額.Name = "G金額"
        Me.G金額.Size = New System.Drawing.Size(65, 31)
        Me.G金額.TabIndex = 234
        '
        'S金額
        '
        Me.S金額.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.S金額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.S金額.Location = New System.Drawing.Point(519, 67)
        Me.S金額.Name = "S金額"
        Me.S金額.Size = New System.Drawing.Size(65, 31)
        Me.S金額.TabIndex = 233
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label26.Location = New System.Drawing.Point(98, 130)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 31)
        Me.Label26.TabIndex = 231
        Me.Label26.Text = "レジ"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label27.Location = New System.Drawing.Point(451, 130)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(68, 31)
        Me.Label27.TabIndex = 230
        Me.Label27.Text = "金額"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label23.Location = New System.Drawing.Point(98, 67)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 28)
        Me.Label23.TabIndex = 227
        Me.Label23.Text = "レジ"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(451, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 31)
        Me.Label10.TabIndex = 226
        Me.Label10.Text = "金額"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(570, 415)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 179)
        Me.Button2.TabIndex = 221
        Me.Button2.Text = "↓"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(570, 163)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 244)
        Me.Button1.TabIndex = 220
        Me.Button1.Text = "↓"
        Me.Button1.UseVisualStyleBackColor = True
        '
        '薬液8
        '
        Me.薬液8.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.薬液8.Location = New System.Drawing.Point(98, 372)
        Me.薬液8.Name = "薬液8"
        Me.薬液8.Size = New System.Drawing.Size(352, 31)
        Me.薬液8.TabIndex = 19
        '
        '薬液7
        '
        Me.薬液7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.薬液7.Location = New System.Drawing.Point(98, 342)
        Me.薬液7.Name = "薬液7"
        Me.薬液7.Size = New System.Drawing.Size(352, 31)
        Me.薬液7.TabIndex = 17
        '
        '薬液6
        '
        Me.薬液6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.薬液6.Location = New System.Drawing.Point(98, 312)
        Me.薬液6.Name = "薬液6"
        Me.薬液6.Size = New System.Drawing.Size(352, 31)
        Me.薬液6.TabIndex = 15
        '
        '薬液5
        '
        Me.薬液5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.薬液5.Location = New System.Drawing.Point(98, 283)
        Me.薬液5.Name = "薬液5"
        Me.薬液5.Size = New System.Drawing.Size(352, 31)
        Me.薬液5.TabIndex = 13
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label36.Location = New System.Drawing.Point(5, 372)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(84, 31)
        Me.Label36.TabIndex = 208
        Me.Label36.Text = "薬液8"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label37.Location = New System.Drawing.Point(5, 342)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(84, 31)
        Me.Label37.TabIndex = 207
        Me.Label37.Text = "薬液7"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label38.Location = New System.Drawing.Point(4, 312)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(84, 31)
        Me.Label38.TabIndex = 206
        Me.Label38.Text = "薬液6"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label39.Location = New System.Drawing.Point(4, 283)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(84, 31)
        Me.Label39.TabIndex = 205
        Me.Label39.Text = "薬液5"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label24.Location = New System.Drawing.Point(279, 565)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(84, 28)
        Me.Label24.TabIndex = 196
        Me.Label24.Text = "施術6"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label25.Location = New System.Drawing.Point(279, 535)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 28)
        Me.Label25.TabIndex = 195
        Me.Label25.Text = "施術5"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '施術6
        '
        Me.施術6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.施術6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.施術6.Location = New System.Drawing.Point(369, 565)
        Me.施術6.Name = "施術6"
        Me.施術6.Size = New System.Drawing.Size(196, 31)
        Me.施術6.TabIndex = 32
        '
        '施術5
        '
        Me.施術5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.施術5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.施術5.Location = New System.Drawing.Point(369, 535)
        Me.施術5.Name = "施術5"
        Me.施術5.Size = New System.Drawing.Size(196, 31)
        Me.施術5.TabIndex = 30
        '
        'パート16
        '
        Me.パート16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.パート16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.パート16.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート16.ForeColor = System.Drawing.Color.DarkBlue
        Me.パート16.Location = New System.Drawing.Point(5, 565)
        Me.パート16.Name = "パート16"
        Me.パート16.Size = New System.Drawing.Size(84, 28)
        Me.パート16.TabIndex = 194
        Me.パート16.Text = "パート6"
        Me.パート16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'パート15
        '
        Me.パート15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.パート15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.パート15.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート15.ForeColor = System.Drawing.Color.DarkBlue
        Me.パート15.Location = New System.Drawing.Point(5, 535)
        Me.パート15.Name = "パート15"
        Me.パート15.Size = New System.Drawing.Size(84, 28)
        Me.パート15.TabIndex = 193
        Me.パート15.Text = "パート5"
        Me.パート15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'パート6
        '
        Me.パート6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.パート6.Location = New System.Drawing.Point(98, 565)
        Me.パート6.Name = "パート6"
        Me.パート6.Size = New System.Drawing.Size(178, 31)
        Me.パート6.TabIndex = 31
        '
        'パート5
        '
        Me.パート5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.パート5.Location = New System.Drawing.Point(98, 535)
        Me.パート5.Name = "パート5"
        Me.パート5.Size = New System.Drawing.Size(178, 31)
        Me.パート5.TabIndex = 29
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(279, 505)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 28)
        Me.Label9.TabIndex = 176
        Me.Label9.Text = "施術4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(279, 475)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 28)
        Me.Label11.TabIndex = 175
        Me.Label11.Text = "施術3"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.Location = New System.Drawing.Point(279, 445)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 28)
        Me.Label12.TabIndex = 174
        Me.Label12.Text = "施術2"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(279, 415)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 28)
        Me.Label13.TabIndex = 173
        Me.Label13.Text = "施術1"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '薬液量1
        '
        Me.薬液量1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液量1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.薬液量1.Location = New System.Drawing.Point(451, 163)
        Me.薬液量1.Name = "薬液量1"
        Me.薬液量1.Size = New System.Drawing.Size(72, 31)
        Me.薬液量1.TabIndex = 6
        '
        '施術4
        '
        Me.施術4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.施術4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.施術4.Location = New System.Drawing.Point(369, 505)
        Me.施術4.Name = "施術4"
        Me.施術4.Size = New System.Drawing.Size(196, 31)
        Me.施術4.TabIndex = 28
        '
        '施術3
        '
        Me.施術3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.施術3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.施術3.Location = New System.Drawing.Point(369, 475)
        Me.施術3.Name = "施術3"
        Me.施術3.Size = New System.Drawing.Size(196, 31)
        Me.施術3.TabIndex = 26
        '
        '施術2
        '
        Me.施術2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.施術2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.施術2.Location = New System.Drawing.Point(369, 445)
        Me.施術2.Name = "施術2"
        Me.施術2.Size = New System.Drawing.Size(196, 31)
        Me.施術2.TabIndex = 24
        '
        '施術1
        '
        Me.施術1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.施術1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.施術1.Location = New System.Drawing.Point(369, 415)
        Me.施術1.Name = "施術1"
        Me.施術1.Size = New System.Drawing.Size(196, 31)
        Me.施術1.TabIndex = 22
        '
        'メモ
        '
        Me.メモ.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.メモ.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.メモ.Location = New System.Drawing.Point(98, 660)
        Me.メモ.Multiline = True
        Me.メモ.Name = "メモ"
        Me.メモ.Size = New System.Drawing.Size(490, 60)
        Me.メモ.TabIndex = 34
        '
        'タイム
        '
        Me.タイム.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.タイム.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.タイム.Location = New System.Drawing.Point(98, 598)
        Me.タイム.Multiline = True
        Me.タイム.Name = "タイム"
        Me.タイム.Size = New System.Drawing.Size(490, 59)
        Me.タイム.TabIndex = 33
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(5, 659)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 59)
        Me.Label15.TabIndex = 123
        Me.Label15.Text = "メ" & Global.Microsoft.VisualBasic.ChrW(12288) & "モ"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(5, 599)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 59)
        Me.Label16.TabIndex = 122
        Me.Label16.Text = "タイム"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'パート14
        '
        Me.パート14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.パート14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.パート14.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート14.ForeColor = System.Drawing.Color.DarkBlue
        Me.パート14.Location = New System.Drawing.Point(5, 505)
        Me.パート14.Name = "パート14"
        Me.パート14.Size = New System.Drawing.Size(84, 28)
        Me.パート14.TabIndex = 121
        Me.パート14.Text = "パート4"
        Me.パート14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'パート13
        '
        Me.パート13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.パート13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.パート13.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート13.ForeColor = System.Drawing.Color.DarkBlue
        Me.パート13.Location = New System.Drawing.Point(5, 475)
        Me.パート13.Name = "パート13"
        Me.パート13.Size = New System.Drawing.Size(84, 28)
        Me.パート13.TabIndex = 120
        Me.パート13.Text = "パート3"
        Me.パート13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'パート12
        '
        Me.パート12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.パート12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.パート12.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート12.ForeColor = System.Drawing.Color.DarkBlue
        Me.パート12.Location = New System.Drawing.Point(5, 445)
        Me.パート12.Name = "パート12"
        Me.パート12.Size = New System.Drawing.Size(84, 28)
        Me.パート12.TabIndex = 119
        Me.パート12.Text = "パート2"
        Me.パート12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'パート11
        '
        Me.パート11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.パート11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.パート11.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート11.ForeColor = System.Drawing.Color.DarkBlue
        Me.パート11.Location = New System.Drawing.Point(5, 415)
        Me.パート11.Name = "パート11"
        Me.パート11.Size = New System.Drawing.Size(84, 28)
        Me.パート11.TabIndex = 118
        Me.パート11.Text = "パート1"
        Me.パート11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(4, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 31)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "技" & Global.Microsoft.VisualBasic.ChrW(12288) & "術"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(5, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 31)
        Me.Label4.TabIndex = 112
        Me.Label4.Text = "スタイル"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(314, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 31)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "担当者"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(5, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 31)
        Me.Label1.TabIndex = 108
        Me.Label1.Text = "日" & Global.Microsoft.VisualBasic.ChrW(12288) & "付"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'パート4
        '
        Me.パート4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.パート4.Location = New System.Drawing.Point(98, 505)
        Me.パート4.Name = "パート4"
        Me.パート4.Size = New System.Drawing.Size(178, 31)
        Me.パート4.TabIndex = 27
        '
        'パート3
        '
        Me.パート3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.パート3.Location = New System.Drawing.Point(98, 475)
        Me.パート3.Name = "パート3"
        Me.パート3.Size = New System.Drawing.Size(178, 31)
        Me.パート3.TabIndex = 25
        '
        'パート2
        '
        Me.パート2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.パート2.Location = New System.Drawing.Point(98, 445)
        Me.パート2.Name = "パート2"
        Me.パート2.Size = New System.Drawing.Size(178, 31)
        Me.パート2.TabIndex = 23
        '
        'パート1
        '
        Me.パート1.BackColor = System.Drawing.Color.White
        Me.パート1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.パート1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.パート1.Location = New System.Drawing.Point(98, 415)
        Me.パート1.Name = "パート1"
        Me.パート1.Size = New System.Drawing.Size(178, 31)
        Me.パート1.TabIndex = 21
        '
        '日付
        '
        Me.日付.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.日付.Location = New System.Drawing.Point(98, 4)
        Me.日付.Name = "日付"
        Me.日付.Size = New System.Drawing.Size(210, 31)
        Me.日付.TabIndex = 1
        '
        '技術
        '
        Me.技術.BackColor = System.Drawing.Color.White
        Me.技術.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.技術.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.技術.Location = New System.Drawing.Point(98, 100)
        Me.技術.Name = "技術"
        Me.技術.Size = New System.Drawing.Size(486, 31)
        Me.技術.TabIndex = 4
        '
        'スタイル
        '
        Me.スタイル.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.スタイル.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.スタイル.Location = New System.Drawing.Point(98, 37)
        Me.スタイル.Name = "スタイル"
        Me.スタイル.Size = New System.Drawing.Size(486, 31)
        Me.スタイル.TabIndex = 3
        '
        '薬液4
        '
        Me.薬液4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.薬液4.Location = New System.Drawing.Point(98, 253)
        Me.薬液4.Name = "薬液4"
        Me.薬液4.Size = New System.Drawing.Size(352, 31)
        Me.薬液4.TabIndex = 11
        '
        '薬液3
        '
        Me.薬液3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.薬液3.Location = New System.Drawing.Point(98, 223)
        Me.薬液3.Name = "薬液3"
        Me.薬液3.Size = New System.Drawing.Size(352, 31)
        Me.薬液3.TabIndex = 9
        '
        '薬液2
        '
        Me.薬液2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.薬液2.Location = New System.Drawing.Point(98, 193)
        Me.薬液2.Name = "薬液2"
        Me.薬液2.Size = New System.Drawing.Size(352, 31)
        Me.薬液2.TabIndex = 7
        '
        '薬液1
        '
        Me.薬液1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.薬液1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.薬液1.Location = New System.Drawing.Point(98, 163)
        Me.薬液1.Name = "薬液1"
        Me.薬液1.Size = New System.Drawing.Size(352, 31)
        Me.薬液1.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(4, 253)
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
        Me.Label6.Location = New System.Drawing.Point(4, 221)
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
        Me.Label7.Location = New System.Drawing.Point(4, 193)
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
        Me.Label8.Location = New System.Drawing.Point(4, 161)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 31)
        Me.Label8.TabIndex = 114
        Me.Label8.Text = "薬液1"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '修正フラグ
        '
        Me.修正フラグ.AutoSize = True
        Me.修正フラグ.Location = New System.Drawing.Point(1035, 129)
        Me.修正フラグ.Name = "修正フラグ"
        Me.修正フラグ.Size = New System.Drawing.Size(54, 12)
        Me.修正フラグ.TabIndex = 185
        Me.修正フラグ.Text = "修正フラグ"
        Me.修正フラグ.Visible = False
        '
        'obj
        '
        Me.obj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.obj.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.obj.ForeColor = System.Drawing.Color.DarkBlue
        Me.obj.Location = New System.Drawing.Point(1048, 28)
        Me.obj.Name = "obj"
        Me.obj.Size = New System.Drawing.Size(176, 19)
        Me.obj.TabIndex = 222
        Me.obj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label32.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label32.Location = New System.Drawing.Point(1016, 798)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 18)
        Me.Label32.TabIndex = 200
        Me.Label32.Text = "金額"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label33.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label33.Location = New System.Drawing.Point(596, 798)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(336, 18)
        Me.Label33.TabIndex = 198
        Me.Label33.Text = "候" & Global.Microsoft.VisualBasic.ChrW(12288) & "補"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '会計金額
        '
        Me.会計金額.Location = New System.Drawing.Point(1016, 816)
        Me.会計金額.Name = "会計金額"
        Me.会計金額.Size = New System.Drawing.Size(41, 19)
        Me.会計金額.TabIndex = 196
        Me.会計金額.Text = "000000"
        '
        '候補
        '
        Me.候補.Location = New System.Drawing.Point(596, 816)
        Me.候補.Name = "候補"
        Me.候補.Size = New System.Drawing.Size(336, 19)
        Me.候補.TabIndex = 195
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label34.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label34.Location = New System.Drawing.Point(933, 798)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(83, 18)
        Me.Label34.TabIndex = 199
        Me.Label34.Text = "項目"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '項目
        '
        Me.項目.FormattingEnabled = True
        Me.項目.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.項目.Location = New System.Drawing.Point(933, 815)
        Me.項目.Name = "項目"
        Me.項目.Size = New System.Drawing.Size(84, 20)
        Me.項目.TabIndex = 229
        Me.項目.Tag = "2"
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label18.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label18.Location = New System.Drawing.Point(960, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 19)
        Me.Label18.TabIndex = 230
        Me.Label18.Text = "入力中の項目"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtBox
        '
        Me.TxtBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtBox.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TxtBox.ForeColor = System.Drawing.Color.DarkBlue
        Me.TxtBox.Location = New System.Drawing.Point(960, 129)
        Me.TxtBox.Name = "TxtBox"
        Me.TxtBox.Size = New System.Drawing.Size(43, 10)
        Me.TxtBox.TabIndex = 235
        Me.TxtBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TxtBox.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.ggray
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel8, Me.ToolStripLabel21, Me.ToolStripLabel18, Me.保存, Me.ToolStripLabel6, Me.ToolStripLabel9, Me.ToolStripLabel7, Me.中止, Me.ToolStripLabel11, Me.データクリア, Me.ToolStripLabel1, Me.削除, Me.ToolStripLabel10, Me.同じ, Me.Title, Me.ToolStripLabel14, Me.ToolStripLabel12})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1060, 24)
        Me.MenuStrip1.TabIndex = 114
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
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel9.Text = " "
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel7.Text = " "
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
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel1.Text = " "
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
        Me.Title.Size = New System.Drawing.Size(84, 17)
        Me.Title.Text = " パーマの記入 "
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
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel16, Me.DGV中止, Me.ToolStripLabel3, Me.DGV保存, Me.ToolStripLabel4, Me.DGV編集, Me.ToolStripLabel5, Me.DGV削除, Me.ToolStripLabel15, Me.ToolStripLabel28, Me.ToolStripLabel19, Me.ToolStripLabel27, Me.ToolStripLabel22, Me.ToolStripLabel24, Me.ToolStripLabel23, Me.ToolStripLabel25, Me.imgTurnLeft, Me.ToolStripLabel26, Me.imgTurnRight})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 840)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(1060, 25)
        Me.MenuStrip2.TabIndex = 125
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
        'ToolStripLabel28
        '
        Me.ToolStripLabel28.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel28.AutoSize = False
        Me.ToolStripLabel28.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel28.Name = "ToolStripLabel28"
        Me.ToolStripLabel28.Size = New System.Drawing.Size(6, 18)
        '
        'ToolStripLabel19
        '
        Me.ToolStripLabel19.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel19.Name = "ToolStripLabel19"
        Me.ToolStripLabel19.Size = New System.Drawing.Size(57, 18)
        Me.ToolStripLabel19.Text = "一覧表用"
        '
        'ToolStripLabel27
        '
        Me.ToolStripLabel27.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel27.AutoSize = False
        Me.ToolStripLabel27.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel27.Name = "ToolStripLabel27"
        Me.ToolStripLabel27.Size = New System.Drawing.Size(6, 18)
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
        'LB16
        '
        Me.LB16.AutoSize = True
        Me.LB16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB16.Location = New System.Drawing.Point(962, 109)
        Me.LB16.Name = "LB16"
        Me.LB16.Size = New System.Drawing.Size(2, 14)
        Me.LB16.TabIndex = 267
        Me.LB16.Visible = False
        '
        'LB15
        '
        Me.LB15.AutoSize = True
        Me.LB15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB15.Location = New System.Drawing.Point(962, 97)
        Me.LB15.Name = "LB15"
        Me.LB15.Size = New System.Drawing.Size(2, 14)
        Me.LB15.TabIndex = 266
        Me.LB15.Visible = False
        '
        'LB14
        '
        Me.LB14.AutoSize = True
        Me.LB14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB14.Location = New System.Drawing.Point(962, 85)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(2, 14)
        Me.LB14.TabIndex = 265
        Me.LB14.Visible = False
        '
        'LB11
        '
        Me.LB11.AutoSize = True
        Me.LB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB11.Location = New System.Drawing.Point(962, 49)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(2, 14)
        Me.LB11.TabIndex = 262
        Me.LB11.Visible = False
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB12.Location = New System.Drawing.Point(962, 61)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(2, 14)
        Me.LB12.TabIndex = 263
        Me.LB12.Visible = False
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB13.Location = New System.Drawing.Point(962, 73)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(2, 14)
        Me.LB13.TabIndex = 264
        Me.LB13.Visible = False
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
        Me.DGV.Location = New System.Drawing.Point(596, 24)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(461, 811)
        Me.DGV.TabIndex = 132
        '
        'inpパーマ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(1060, 865)
        Me.Controls.Add(Me.LB16)
        Me.Controls.Add(Me.LB15)
        Me.Controls.Add(Me.LB14)
        Me.Controls.Add(Me.LB11)
        Me.Controls.Add(Me.LB12)
        Me.Controls.Add(Me.LB13)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.TxtBox)
        Me.Controls.Add(Me.項目)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.会計金額)
        Me.Controls.Add(Me.候補)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.obj)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.修正フラグ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "inpパーマ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
