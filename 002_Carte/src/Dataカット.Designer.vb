<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dataカット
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dataカット))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LB16 = New System.Windows.Forms.Label()
        Me.PB16 = New System.Windows.Forms.PictureBox()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.PB15 = New System.Windows.Forms.PictureBox()
        Me.PB14 = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.メモ1 = New System.Windows.Forms.Label()
        Me.項目1 = New System.Windows.Forms.Label()
        Me.PB12 = New System.Windows.Forms.PictureBox()
        Me.PB11 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.担当1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.金額1 = New System.Windows.Forms.Label()
        Me.PB13 = New System.Windows.Forms.PictureBox()
        Me.スタイル1 = New System.Windows.Forms.Label()
        Me.日付1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PB26 = New System.Windows.Forms.PictureBox()
        Me.PB25 = New System.Windows.Forms.PictureBox()
        Me.PB24 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.メモ2 = New System.Windows.Forms.Label()
        Me.項目2 = New System.Windows.Forms.Label()
        Me.PB22 = New System.Windows.Forms.PictureBox()
        Me.PB21 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.担当2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.金額2 = New System.Windows.Forms.Label()
        Me.PB23 = New System.Windows.Forms.PictureBox()
        Me.スタイル2 = New System.Windows.Forms.Label()
        Me.日付2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PB36 = New System.Windows.Forms.PictureBox()
        Me.PB35 = New System.Windows.Forms.PictureBox()
        Me.PB34 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.メモ3 = New System.Windows.Forms.Label()
        Me.項目3 = New System.Windows.Forms.Label()
        Me.PB32 = New System.Windows.Forms.PictureBox()
        Me.PB31 = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.担当3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.金額3 = New System.Windows.Forms.Label()
        Me.PB33 = New System.Windows.Forms.PictureBox()
        Me.スタイル3 = New System.Windows.Forms.Label()
        Me.日付3 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PB46 = New System.Windows.Forms.PictureBox()
        Me.PB45 = New System.Windows.Forms.PictureBox()
        Me.PB44 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.メモ4 = New System.Windows.Forms.Label()
        Me.項目4 = New System.Windows.Forms.Label()
        Me.PB42 = New System.Windows.Forms.PictureBox()
        Me.PB41 = New System.Windows.Forms.PictureBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.担当4 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.金額4 = New System.Windows.Forms.Label()
        Me.PB43 = New System.Windows.Forms.PictureBox()
        Me.スタイル4 = New System.Windows.Forms.Label()
        Me.日付4 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.PB56 = New System.Windows.Forms.PictureBox()
        Me.PB55 = New System.Windows.Forms.PictureBox()
        Me.PB54 = New System.Windows.Forms.PictureBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.メモ5 = New System.Windows.Forms.Label()
        Me.項目5 = New System.Windows.Forms.Label()
        Me.PB52 = New System.Windows.Forms.PictureBox()
        Me.PB51 = New System.Windows.Forms.PictureBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.担当5 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.金額5 = New System.Windows.Forms.Label()
        Me.PB53 = New System.Windows.Forms.PictureBox()
        Me.スタイル5 = New System.Windows.Forms.Label()
        Me.日付5 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TSL = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.DeleteOne = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.SameAs = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.TSR = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.Kinyuu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Syuusei = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PB26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PB36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PB46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB43, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PB56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB53, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LB16)
        Me.GroupBox1.Controls.Add(Me.PB16)
        Me.GroupBox1.Controls.Add(Me.LB15)
        Me.GroupBox1.Controls.Add(Me.LB14)
        Me.GroupBox1.Controls.Add(Me.LB13)
        Me.GroupBox1.Controls.Add(Me.LB12)
        Me.GroupBox1.Controls.Add(Me.LB11)
        Me.GroupBox1.Controls.Add(Me.PB15)
        Me.GroupBox1.Controls.Add(Me.PB14)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.メモ1)
        Me.GroupBox1.Controls.Add(Me.項目1)
        Me.GroupBox1.Controls.Add(Me.PB12)
        Me.GroupBox1.Controls.Add(Me.PB11)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.担当1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.金額1)
        Me.GroupBox1.Controls.Add(Me.PB13)
        Me.GroupBox1.Controls.Add(Me.スタイル1)
        Me.GroupBox1.Controls.Add(Me.日付1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 21)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(451, 128)
        Me.GroupBox1.TabIndex = 179
        Me.GroupBox1.TabStop = False
        '
        'LB16
        '
        Me.LB16.AutoSize = True
        Me.LB16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB16.Location = New System.Drawing.Point(6, 117)
        Me.LB16.Name = "LB16"
        Me.LB16.Size = New System.Drawing.Size(2, 14)
        Me.LB16.TabIndex = 260
        Me.LB16.Visible = False
        '
        'PB16
        '
        Me.PB16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB16.Location = New System.Drawing.Point(236, 81)
        Me.PB16.Name = "PB16"
        Me.PB16.Size = New System.Drawing.Size(45, 45)
        Me.PB16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB16.TabIndex = 259
        Me.PB16.TabStop = False
        '
        'LB15
        '
        Me.LB15.AutoSize = True
        Me.LB15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB15.Location = New System.Drawing.Point(6, 104)
        Me.LB15.Name = "LB15"
        Me.LB15.Size = New System.Drawing.Size(2, 14)
        Me.LB15.TabIndex = 258
        Me.LB15.Visible = False
        '
        'LB14
        '
        Me.LB14.AutoSize = True
        Me.LB14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB14.Location = New System.Drawing.Point(6, 92)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(2, 14)
        Me.LB14.TabIndex = 257
        Me.LB14.Visible = False
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB13.Location = New System.Drawing.Point(6, 80)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(2, 14)
        Me.LB13.TabIndex = 256
        Me.LB13.Visible = False
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB12.Location = New System.Drawing.Point(6, 68)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(2, 14)
        Me.LB12.TabIndex = 255
        Me.LB12.Visible = False
        '
        'LB11
        '
        Me.LB11.AutoSize = True
        Me.LB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB11.Location = New System.Drawing.Point(7, 55)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(2, 14)
        Me.LB11.TabIndex = 254
        Me.LB11.Visible = False
        '
        'PB15
        '
        Me.PB15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB15.Location = New System.Drawing.Point(190, 81)
        Me.PB15.Name = "PB15"
        Me.PB15.Size = New System.Drawing.Size(45, 45)
        Me.PB15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB15.TabIndex = 194
        Me.PB15.TabStop = False
        '
        'PB14
        '
        Me.PB14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB14.Location = New System.Drawing.Point(144, 81)
        Me.PB14.Name = "PB14"
        Me.PB14.Size = New System.Drawing.Size(45, 45)
        Me.PB14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB14.TabIndex = 193
        Me.PB14.TabStop = False
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label26.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label26.Location = New System.Drawing.Point(6, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(43, 19)
        Me.Label26.TabIndex = 192
        Me.Label26.Text = "スタイル"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ1
        '
        Me.メモ1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ1.ForeColor = System.Drawing.Color.Black
        Me.メモ1.Location = New System.Drawing.Point(49, 46)
        Me.メモ1.Name = "メモ1"
        Me.メモ1.Size = New System.Drawing.Size(396, 33)
        Me.メモ1.TabIndex = 189
        Me.メモ1.Text = vbCrLf
        Me.メモ1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '項目1
        '
        Me.項目1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.項目1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.項目1.ForeColor = System.Drawing.Color.Black
        Me.項目1.Location = New System.Drawing.Point(321, 8)
        Me.項目1.Name = "項目1"
        Me.項目1.Size = New System.Drawing.Size(81, 19)
        Me.項目1.TabIndex = 191
        Me.項目1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB12
        '
        Me.PB12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB12.Location = New System.Drawing.Point(52, 81)
        Me.PB12.Name = "PB12"
        Me.PB12.Size = New System.Drawing.Size(45, 45)
        Me.PB12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB12.TabIndex = 182
        Me.PB12.TabStop = False
        '
        'PB11
        '
        Me.PB11.BackColor = System.Drawing.Color.Ivory
        Me.PB11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB11.Location = New System.Drawing.Point(6, 81)
        Me.PB11.Name = "PB11"
        Me.PB11.Size = New System.Drawing.Size(45, 45)
        Me.PB11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB11.TabIndex = 181
        Me.PB11.TabStop = False
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(278, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 19)
        Me.Label4.TabIndex = 190
        Me.Label4.Text = "レジ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '担当1
        '
        Me.担当1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.担当1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.担当1.ForeColor = System.Drawing.Color.Black
        Me.担当1.Location = New System.Drawing.Point(147, 8)
        Me.担当1.Name = "担当1"
        Me.担当1.Size = New System.Drawing.Size(131, 19)
        Me.担当1.TabIndex = 185
        Me.担当1.Text = vbCrLf
        Me.担当1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(6, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 33)
        Me.Label6.TabIndex = 186
        Me.Label6.Text = "メモ"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(116, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 19)
        Me.Label8.TabIndex = 180
        Me.Label8.Text = "担当"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '金額1
        '
        Me.金額1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.金額1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.金額1.ForeColor = System.Drawing.Color.Black
        Me.金額1.Location = New System.Drawing.Point(402, 8)
        Me.金額1.Name = "金額1"
        Me.金額1.Size = New System.Drawing.Size(43, 19)
        Me.金額1.TabIndex = 188
        Me.金額1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB13
        '
        Me.PB13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB13.Location = New System.Drawing.Point(98, 81)
        Me.PB13.Name = "PB13"
        Me.PB13.Size = New System.Drawing.Size(45, 45)
        Me.PB13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB13.TabIndex = 183
        Me.PB13.TabStop = False
        '
        'スタイル1
        '
        Me.スタイル1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.スタイル1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.スタイル1.ForeColor = System.Drawing.Color.Black
        Me.スタイル1.Location = New System.Drawing.Point(49, 27)
        Me.スタイル1.Name = "スタイル1"
        Me.スタイル1.Size = New System.Drawing.Size(396, 19)
        Me.スタイル1.TabIndex = 187
        Me.スタイル1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '日付1
        '
        Me.日付1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付1.ForeColor = System.Drawing.Color.Black
        Me.日付1.Location = New System.Drawing.Point(49, 8)
        Me.日付1.Name = "日付1"
        Me.日付1.Size = New System.Drawing.Size(67, 19)
        Me.日付1.TabIndex = 184
        Me.日付1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(6, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 19)
        Me.Label9.TabIndex = 179
        Me.Label9.Text = "日付"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FloralWhite
        Me.GroupBox2.Controls.Add(Me.PB26)
        Me.GroupBox2.Controls.Add(Me.PB25)
        Me.GroupBox2.Controls.Add(Me.PB24)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.メモ2)
        Me.GroupBox2.Controls.Add(Me.項目2)
        Me.GroupBox2.Controls.Add(Me.PB22)
        Me.GroupBox2.Controls.Add(Me.PB21)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.担当2)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.金額2)
        Me.GroupBox2.Controls.Add(Me.PB23)
        Me.GroupBox2.Controls.Add(Me.スタイル2)
        Me.GroupBox2.Controls.Add(Me.日付2)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 138)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(451, 135)
        Me.GroupBox2.TabIndex = 180
        Me.GroupBox2.TabStop = False
        '
        'PB26
        '
        Me.PB26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB26.Location = New System.Drawing.Point(237, 86)
        Me.PB26.Name = "PB26"
        Me.PB26.Size = New System.Drawing.Size(45, 45)
        Me.PB26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB26.TabIndex = 195
        Me.PB26.TabStop = False
        '
        'PB25
        '
        Me.PB25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB25.Location = New System.Drawing.Point(191, 86)
        Me.PB25.Name = "PB25"
        Me.PB25.Size = New System.Drawing.Size(45, 45)
        Me.PB25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB25.TabIndex = 194
        Me.PB25.TabStop = False
        '
        'PB24
        '
        Me.PB24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB24.Location = New System.Drawing.Point(145, 86)
        Me.PB24.Name = "PB24"
        Me.PB24.Size = New System.Drawing.Size(45, 45)
        Me.PB24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB24.TabIndex = 193
        Me.PB24.TabStop = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(6, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 19)
        Me.Label1.TabIndex = 192
        Me.Label1.Text = "スタイル"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ2
        '
        Me.メモ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ2.ForeColor = System.Drawing.Color.Black
        Me.メモ2.Location = New System.Drawing.Point(49, 49)
        Me.メモ2.Name = "メモ2"
        Me.メモ2.Size = New System.Drawing.Size(396, 33)
        Me.メモ2.TabIndex = 189
        Me.メモ2.Text = vbCrLf
        Me.メモ2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '項目2
        '
        Me.項目2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.項目2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.項目2.ForeColor = System.Drawing.Color.Black
        Me.項目2.Location = New System.Drawing.Point(321, 11)
        Me.項目2.Name = "項目2"
        Me.項目2.Size = New System.Drawing.Size(81, 19)
        Me.項目2.TabIndex = 191
        Me.項目2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB22
        '
        Me.PB22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB22.Location = New System.Drawing.Point(53, 86)
        Me.PB22.Name = "PB22"
        Me.PB22.Size = New System.Drawing.Size(45, 45)
        Me.PB22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB22.TabIndex = 182
        Me.PB22.TabStop = False
        '
        'PB21
        '
        Me.PB21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB21.Location = New System.Drawing.Point(7, 86)
        Me.PB21.Name = "PB21"
        Me.PB21.Size = New System.Drawing.Size(45, 45)
        Me.PB21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB21.TabIndex = 181
        Me.PB21.TabStop = False
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(278, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 19)
        Me.Label5.TabIndex = 190
        Me.Label5.Text = "レジ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '担当2
        '
        Me.担当2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.担当2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.担当2.ForeColor = System.Drawing.Color.Black
        Me.担当2.Location = New System.Drawing.Point(147, 11)
        Me.担当2.Name = "担当2"
        Me.担当2.Size = New System.Drawing.Size(131, 19)
        Me.担当2.TabIndex = 185
        Me.担当2.Text = vbCrLf
        Me.担当2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(6, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 33)
        Me.Label10.TabIndex = 186
        Me.Label10.Text = "メモ"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(116, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 19)
        Me.Label11.TabIndex = 180
        Me.Label11.Text = "担当"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '金額2
        '
        Me.金額2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.金額2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.金額2.ForeColor = System.Drawing.Color.Black
        Me.金額2.Location = New System.Drawing.Point(402, 11)
        Me.金額2.Name = "金額2"
        Me.金額2.Size = New System.Drawing.Size(43, 19)
        Me.金額2.TabIndex = 188
        Me.金額2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB23
        '
        Me.PB23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB23.Location = New System.Drawing.Point(99, 86)
        Me.PB23.Name = "PB23"
        Me.PB23.Size = New System.Drawing.Size(45, 45)
        Me.PB23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB23.TabIndex = 183
        Me.PB23.TabStop = False
        '
        'スタイル2
        '
        Me.スタイル2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.スタイル2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.スタイル2.ForeColor = System.Drawing.Color.Black
        Me.スタイル2.Location = New System.Drawing.Point(49, 30)
        Me.スタイル2.Name = "スタイル2"
        Me.スタイル2.Size = New System.Drawing.Size(396, 19)
        Me.スタイル2.TabIndex = 187
        Me.スタイル2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '日付2
        '
        Me.日付2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付2.ForeColor = System.Drawing.Color.Black
        Me.日付2.Location = New System.Drawing.Point(49, 11)
        Me.日付2.Name = "日付2"
        Me.日付2.Size = New System.Drawing.Size(67, 19)
        Me.日付2.TabIndex = 184
        Me.日付2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(6, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 19)
        Me.Label15.TabIndex = 179
        Me.Label15.Text = "日付"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PB36)
        Me.GroupBox3.Controls.Add(Me.PB35)
        Me.GroupBox3.Controls.Add(Me.PB34)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.メモ3)
        Me.GroupBox3.Controls.Add(Me.項目3)
        Me.GroupBox3.Controls.Add(Me.PB32)
        Me.GroupBox3.Controls.Add(Me.PB31)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.担当3)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.金額3)
        Me.GroupBox3.Controls.Add(Me.PB33)
        Me.GroupBox3.Controls.Add(Me.スタイル3)
        Me.GroupBox3.Controls.Add(Me.日付3)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 261)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(451, 135)
        Me.GroupBox3.TabIndex = 181
        Me.GroupBox3.TabStop = False
        '
        'PB36
        '
        Me.PB36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB36.Location = New System.Drawing.Point(236, 78)
        Me.PB36.Name = "PB36"
        Me.PB36.Size = New System.Drawing.Size(45, 45)
        Me.PB36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB36.TabIndex = 195
        Me.PB36.TabStop = False
        '
        'PB35
        '
        Me.PB35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB35.Location = New System.Drawing.Point(190, 78)
        Me.PB35.Name = "PB35"
        Me.PB35.Size = New System.Drawing.Size(45, 45)
        Me.PB35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB35.TabIndex = 194
        Me.PB35.TabStop = False
        '
        'PB34
        '
        Me.PB34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB34.Location = New System.Drawing.Point(144, 78)
        Me.PB34.Name = "PB34"
        Me.PB34.Size = New System.Drawing.Size(45, 45)
        Me.PB34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB34.TabIndex = 193
        Me.PB34.TabStop = False
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(6, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(43, 19)
        Me.Label16.TabIndex = 192
        Me.Label16.Text = "スタイル"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ3
        '
        Me.メモ3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ3.ForeColor = System.Drawing.Color.Black
        Me.メモ3.Location = New System.Drawing.Point(49, 49)
        Me.メモ3.Name = "メモ3"
        Me.メモ3.Size = New System.Drawing.Size(396, 26)
        Me.メモ3.TabIndex = 189
        Me.メモ3.Text = vbCrLf
        Me.メモ3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '項目3
        '
        Me.項目3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.項目3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.項目3.ForeColor = System.Drawing.Color.Black
        Me.項目3.Location = New System.Drawing.Point(321, 11)
        Me.項目3.Name = "項目3"
        Me.項目3.Size = New System.Drawing.Size(81, 19)
        Me.項目3.TabIndex = 191
        Me.項目3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB32
        '
        Me.PB32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB32.Location = New System.Drawing.Point(52, 78)
        Me.PB32.Name = "PB32"
        Me.PB32.Size = New System.Drawing.Size(45, 45)
        Me.PB32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB32.TabIndex = 182
        Me.PB32.TabStop = False
        '
        'PB31
        '
        Me.PB31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB31.Location = New System.Drawing.Point(6, 78)
        Me.PB31.Name = "PB31"
        Me.PB31.Size = New System.Drawing.Size(45, 45)
        Me.PB31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB31.TabIndex = 181
        Me.PB31.TabStop = False
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label19.Location = New System.Drawing.Point(278, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 19)
        Me.Label19.TabIndex = 190
        Me.Label19.Text = "レジ"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '担当3
        '
        Me.担当3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.担当3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.担当3.ForeColor = System.Drawing.Color.Black
        Me.担当3.Location = New System.Drawing.Point(147, 11)
        Me.担当3.Name = "担当3"
        Me.担当3.Size = New System.Drawing.Size(131, 19)
        Me.担当3.TabIndex = 185
        Me.担当3.Text = vbCrLf
        Me.担当3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label21.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label21.Location = New System.Drawing.Point(6, 49)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(43, 19)
        Me.Label21.TabIndex = 186
        Me.Label21.Text = "メモ"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label22.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label22.Location = New System.Drawing.Point(116, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 19)
        Me.Label22.TabIndex = 180
        Me.Label22.Text = "担当"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '金額3
        '
        Me.金額3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.金額3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.金額3.ForeColor = System.Drawing.Color.Black
        Me.金額3.Location = New System.Drawing.Point(402, 11)
        Me.金額3.Name = "金額3"
        Me.金額3.Size = New System.Drawing.Size(43, 19)
        Me.金額3.TabIndex = 188
        Me.金額3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB33
        '
        Me.PB33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB33.Location = New System.Drawing.Point(98, 78)
        Me.PB33.Name = "PB33"
        Me.PB33.Size = New System.Drawing.Size(45, 45)
        Me.PB33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB33.TabIndex = 183
        Me.PB33.TabStop = False
        '
        'スタイル3
        '
        Me.スタイル3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.スタイル3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.スタイル3.ForeColor = System.Drawing.Color.Black
        Me.スタイル3.Location = New System.Drawing.Point(49, 30)
        Me.スタイル3.Name = "スタイル3"
        Me.スタイル3.Size = New System.Drawing.Size(396, 19)
        Me.スタイル3.TabIndex = 187
        Me.スタイル3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '日付3
        '
        Me.日付3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付3.ForeColor = System.Drawing.Color.Black
        Me.日付3.Location = New System.Drawing.Point(49, 11)
        Me.日付3.Name = "日付3"
        Me.日付3.Size = New System.Drawing.Size(67, 19)
        Me.日付3.TabIndex = 184
        Me.日付3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label27.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label27.Location = New System.Drawing.Point(6, 11)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(43, 19)
        Me.Label27.TabIndex = 179
        Me.Label27.Text = "日付"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FloralWhite
        Me.GroupBox4.Controls.Add(Me.PB46)
        Me.GroupBox4.Controls.Add(Me.PB45)
        Me.GroupBox4.Controls.Add(Me.PB44)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.メモ4)
        Me.GroupBox4.Controls.Add(Me.項目4)
        Me.GroupBox4.Controls.Add(Me.PB42)
        Me.GroupBox4.Controls.Add(Me.PB41)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.担当4)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.金額4)
        Me.GroupBox4.Controls.Add(Me.PB43)
        Me.GroupBox4.Controls.Add(Me.スタイル4)
        Me.GroupBox4.Controls.Add(Me.日付4)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 384)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(451, 135)
        Me.GroupBox4.TabIndex = 182
        Me.GroupBox4.TabStop = False
        '
        'PB46
        '
        Me.PB46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB46.Location = New System.Drawing.Point(237, 78)
        Me.PB46.Name = "PB46"
        Me.PB46.Size = New System.Drawing.Size(45, 45)
        Me.PB46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB46.TabIndex = 195
        Me.PB46.TabStop = False
        '
        'PB45
        '
        Me.PB45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB45.Location = New System.Drawing.Point(191, 78)
        Me.PB45.Name = "PB45"
        Me.PB45.Size = New System.Drawing.Size(45, 45)
        Me.PB45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB45.TabIndex = 194
        Me.PB45.TabStop = False
        '
        'PB44
        '
        Me.PB44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB44.Location = New System.Drawing.Point(145, 78)
        Me.PB44.Name = "PB44"
        Me.PB44.Size = New System.Drawing.Size(45, 45)
        Me.PB44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB44.TabIndex = 193
        Me.PB44.TabStop = False
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label28.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label28.Location = New System.Drawing.Point(6, 30)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 19)
        Me.Label28.TabIndex = 192
        Me.Label28.Text = "スタイル"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ4
        '
        Me.メモ4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ4.ForeColor = System.Drawing.Color.Black
        Me.メモ4.Location = New System.Drawing.Point(49, 49)
        Me.メモ4.Name = "メモ4"
        Me.メモ4.Size = New System.Drawing.Size(396, 26)
        Me.メモ4.TabIndex = 189
        Me.メモ4.Text = vbCrLf
        Me.メモ4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '項目4
        '
        Me.項目4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.項目4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.項目4.ForeColor = System.Drawing.Color.Black
        Me.項目4.Location = New System.Drawing.Point(321, 11)
        Me.項目4.Name = "項目4"
        Me.項目4.Size = New System.Drawing.Size(81, 19)
        Me.項目4.TabIndex = 191
        Me.項目4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB42
        '
        Me.PB42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB42.Location = New System.Drawing.Point(53, 78)
        Me.PB42.Name = "PB42"
        Me.PB42.Size = New System.Drawing.Size(45, 45)
        Me.PB42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB42.TabIndex = 182
        Me.PB42.TabStop = False
        '
        'PB41
        '
        Me.PB41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB41.Location = New System.Drawing.Point(6, 78)
        Me.PB41.Name = "PB41"
        Me.PB41.Size = New System.Drawing.Size(45, 45)
        Me.PB41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB41.TabIndex = 181
        Me.PB41.TabStop = False
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label31.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label31.Location = New System.Drawing.Point(278, 11)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(51, 19)
        Me.Label31.TabIndex = 190
        Me.Label31.Text = "レジ"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '担当4
        '
        Me.担当4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.担当4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.担当4.ForeColor = System.Drawing.Color.Black
        Me.担当4.Location = New System.Drawing.Point(147, 11)
        Me.担当4.Name = "担当4"
        Me.担当4.Size = New System.Drawing.Size(131, 19)
        Me.担当4.TabIndex = 185
        Me.担当4.Text = vbCrLf
        Me.担当4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label33.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label33.Location = New System.Drawing.Point(6, 49)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(43, 19)
        Me.Label33.TabIndex = 186
        Me.Label33.Text = "メモ"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label34.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label34.Location = New System.Drawing.Point(116, 11)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 19)
        Me.Label34.TabIndex = 180
        Me.Label34.Text = "担当"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '金額4
        '
        Me.金額4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.金額4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.金額4.ForeColor = System.Drawing.Color.Black
        Me.金額4.Location = New System.Drawing.Point(402, 11)
        Me.金額4.Name = "金額4"
        Me.金額4.Size = New System.Drawing.Size(43, 19)
        Me.金額4.TabIndex = 188
        Me.金額4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB43
        '
        Me.PB43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB43.Location = New System.Drawing.Point(99, 78)
        Me.PB43.Name = "PB43"
        Me.PB43.Size = New System.Drawing.Size(45, 45)
        Me.PB43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB43.TabIndex = 183
        Me.PB43.TabStop = False
        '
        'スタイル4
        '
        Me.スタイル4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.スタイル4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.スタイル4.ForeColor = System.Drawing.Color.Black
        Me.スタイル4.Location = New System.Drawing.Point(49, 30)
        Me.スタイル4.Name = "スタイル4"
        Me.スタイル4.Size = New System.Drawing.Size(396, 19)
        Me.スタイル4.TabIndex = 187
        Me.スタイル4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '日付4
        '
        Me.日付4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付4.ForeColor = System.Drawing.Color.Black
        Me.日付4.Location = New System.Drawing.Point(49, 11)
        Me.日付4.Name = "日付4"
        Me.日付4.Size = New System.Drawing.Size(67, 19)
        Me.日付4.TabIndex = 184
        Me.日付4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label38.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label38.Location = New System.Drawing.Point(6, 11)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(43, 19)
        Me.Label38.TabIndex = 179
        Me.Label38.Text = "日付"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PB56)
        Me.GroupBox5.Controls.Add(Me.PB55)
        Me.GroupBox5.Controls.Add(Me.PB54)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.メモ5)
        Me.GroupBox5.Controls.Add(Me.項目5)
        Me.GroupBox5.Controls.Add(Me.PB52)
        Me.GroupBox5.Controls.Add(Me.PB51)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.担当5)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.金額5)
        Me.GroupBox5.Controls.Add(Me.PB53)
        Me.GroupBox5.Controls.Add(Me.スタイル5)
        Me.GroupBox5.Controls.Add(Me.日付5)
        Me.GroupBox5.Controls.Add(Me.Label49)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 509)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(451, 135)
        Me.GroupBox5.TabIndex = 195
        Me.GroupBox5.TabStop = False
        '
        'PB56
        '
        Me.PB56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB56.Location = New System.Drawing.Point(236, 78)
        Me.PB56.Name = "PB56"
        Me.PB56.Size = New System.Drawing.Size(45, 45)
        Me.PB56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB56.TabIndex = 195
        Me.PB56.TabStop = False
        '
        'PB55
        '
        Me.PB55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB55.Location = New System.Drawing.Point(190, 78)
        Me.PB55.Name = "PB55"
        Me.PB55.Size = New System.Drawing.Size(45, 45)
        Me.PB55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB55.TabIndex = 194
        Me.PB55.TabStop = False
        '
        'PB54
        '
        Me.PB54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB54.Location = New System.Drawing.Point(144, 78)
        Me.PB54.Name = "PB54"
        Me.PB54.Size = New System.Drawing.Size(45, 45)
        Me.PB54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB54.TabIndex = 193
        Me.PB54.TabStop = False
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label39.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label39.Location = New System.Drawing.Point(6, 30)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(43, 19)
        Me.Label39.TabIndex = 192
        Me.Label39.Text = "スタイル"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ5
        '
        Me.メモ5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ5.ForeColor = System.Drawing.Color.Black
        Me.メモ5.Location = New System.Drawing.Point(49, 49)
        Me.メモ5.Name = "メモ5"
        Me.メモ5.Size = New System.Drawing.Size(396, 26)
        Me.メモ5.TabIndex = 189
        Me.メモ5.Text = vbCrLf
        Me.メモ5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '項目5
        '
        Me.項目5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.項目5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.項目5.ForeColor = System.Drawing.Color.Black
        Me.項目5.Location = New System.Drawing.Point(321, 11)
        Me.項目5.Name = "項目5"
        Me.項目5.Size = New System.Drawing.Size(81, 19)
        Me.項目5.TabIndex = 191
        Me.項目5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB52
        '
        Me.PB52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB52.Location = New System.Drawing.Point(52, 78)
        Me.PB52.Name = "PB52"
        Me.PB52.Size = New System.Drawing.Size(45, 45)
        Me.PB52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB52.TabIndex = 182
        Me.PB52.TabStop = False
        '
        'PB51
        '
        Me.PB51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB51.Location = New System.Drawing.Point(6, 78)
        Me.PB51.Name = "PB51"
        Me.PB51.Size = New System.Drawing.Size(45, 45)
        Me.PB51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB51.TabIndex = 181
        Me.PB51.TabStop = False
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label42.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label42.Location = New System.Drawing.Point(278, 11)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(51, 19)
        Me.Label42.TabIndex = 190
        Me.Label42.Text = "レジ"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '担当5
        '
        Me.担当5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.担当5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.担当5.ForeColor = System.Drawing.Color.Black
        Me.担当5.Location = New System.Drawing.Point(147, 11)
        Me.担当5.Name = "担当5"
        Me.担当5.Size = New System.Drawing.Size(131, 19)
        Me.担当5.TabIndex = 185
        Me.担当5.Text = vbCrLf
        Me.担当5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label44.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label44.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label44.Location = New System.Drawing.Point(6, 49)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(43, 19)
        Me.Label44.TabIndex = 186
        Me.Label44.Text = "メモ"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label45.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label45.Location = New System.Drawing.Point(116, 11)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(31, 19)
        Me.Label45.TabIndex = 180
        Me.Label45.Text = "担当"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '金額5
        '
        Me.金額5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.金額5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.金額5.ForeColor = System.Drawing.Color.Black
        Me.金額5.Location = New System.Drawing.Point(402, 11)
        Me.金額5.Name = "金額5"
        Me.金額5.Size = New System.Drawing.Size(43, 19)
        Me.金額5.TabIndex = 188
        Me.金額5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB53
        '
        Me.PB53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB53.Location = New System.Drawing.Point(98, 78)
        Me.PB53.Name = "PB53"
        Me.PB53.Size = New System.Drawing.Size(45, 45)
        Me.PB53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB53.TabIndex = 183
        Me.PB53.TabStop = False
        '
        'スタイル5
        '
        Me.スタイル5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.スタイル5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.スタイル5.ForeColor = System.Drawing.Color.Black
        Me.スタイル5.Location = New System.Drawing.Point(49, 30)
        Me.スタイル5.Name = "スタイル5"
        Me.スタイル5.Size = New System.Drawing.Size(396, 19)
        Me.スタイル5.TabIndex = 187
        Me.スタイル5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '日付5
        '
        Me.日付5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付5.ForeColor = System.Drawing.Color.Black
        Me.日付5.Location = New System.Drawing.Point(49, 11)
        Me.日付5.Name = "日付5"
        Me.日付5.Size = New System.Drawing.Size(67, 19)
        Me.日付5.TabIndex = 184
        Me.日付5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label49.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label49.Location = New System.Drawing.Point(6, 11)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(43, 19)
        Me.Label49.TabIndex = 179
        Me.Label49.Text = "日付"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.pgray
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSL, Me.ToolStripLabel9, Me.DeleteOne, Me.ToolStripLabel10, Me.SameAs, Me.Title, Me.TSR, Me.ToolStripLabel6, Me.Kinyuu, Me.ToolStripLabel1, Me.Syuusei})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(460, 24)
        Me.MenuStrip1.TabIndex = 98
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TSL
        '
        Me.TSL.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.TSL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSL.Name = "TSL"
        Me.TSL.Size = New System.Drawing.Size(10, 17)
        Me.TSL.Text = " "
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel9.Text = " "
        '
        'DeleteOne
        '
        Me.DeleteOne.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.DeleteOne.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.DeleteOne.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DeleteOne.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DeleteOne.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DeleteOne.Image = CType(resources.GetObject("DeleteOne.Image"), System.Drawing.Image)
        Me.DeleteOne.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteOne.Name = "DeleteOne"
        Me.DeleteOne.Size = New System.Drawing.Size(58, 17)
        Me.DeleteOne.Text = "一つ削除"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel10.Text = " "
        '
        'SameAs
        '
        Me.SameAs.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.SameAs.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.SameAs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SameAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SameAs.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SameAs.Image = CType(resources.GetObject("SameAs.Image"), System.Drawing.Image)
        Me.SameAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SameAs.Name = "SameAs"
        Me.SameAs.Size = New System.Drawing.Size(67, 17)
        Me.SameAs.Text = "前回と同じ"
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(42, 17)
        Me.Title.Text = " カット "
        '
        'TSR
        '
        Me.TSR.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.TSR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSR.Name = "TSR"
        Me.TSR.Size = New System.Drawing.Size(10, 17)
        Me.TSR.Text = " "
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel6.Text = " "
        '
        'Kinyuu
        '
        Me.Kinyuu.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.Kinyuu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Kinyuu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Kinyuu.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kinyuu.Image = CType(resources.GetObject("Kinyuu.Image"), System.Drawing.Image)
        Me.Kinyuu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Kinyuu.Name = "Kinyuu"
        Me.Kinyuu.Size = New System.Drawing.Size(35, 17)
        Me.Kinyuu.Text = "記入"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel1.Text = " "
        '
        'Syuusei
        '
        Me.Syuusei.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Syuusei.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.Syuusei.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Syuusei.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Syuusei.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Syuusei.Image = CType(resources.GetObject("Syuusei.Image"), System.Drawing.Image)
        Me.Syuusei.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Syuusei.Name = "Syuusei"
        Me.Syuusei.Size = New System.Drawing.Size(35, 17)
        Me.Syuusei.Text = "修正"
        '
        'Dataカット
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(460, 645)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Dataカット"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PB26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PB36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PB46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB43, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.PB56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB53, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TSL As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DeleteOne As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SameAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSR As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Kinyuu As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PB15 As System.Windows.Forms.PictureBox
    Friend WithEvents PB14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents メモ1 As System.Windows.Forms.Label
    Friend WithEvents 項目1 As System.Windows.Forms.Label
    Friend WithEvents PB12 As System.Windows.Forms.PictureBox
    Friend WithEvents PB11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 担当1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents 金額1 As System.Windows.Forms.Label
    Friend WithEvents PB13 As System.Windows.Forms.PictureBox
    Friend WithEvents スタイル1 As System.Windows.Forms.Label
    Friend WithEvents 日付1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PB25 As System.Windows.Forms.PictureBox
    Friend WithEvents PB24 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents メモ2 As System.Windows.Forms.Label
    Friend WithEvents 項目2 As System.Windows.Forms.Label
    Friend WithEvents PB22 As System.Windows.Forms.PictureBox
    Friend WithEvents PB21 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 担当2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents 金額2 As System.Windows.Forms.Label
    Friend WithEvents PB23 As System.Windows.Forms.PictureBox
    Friend WithEvents スタイル2 As System.Windows.Forms.Label
    Friend WithEvents 日付2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PB35 As System.Windows.Forms.PictureBox
    Friend WithEvents PB34 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents メモ3 As System.Windows.Forms.Label
    Friend WithEvents 項目3 As System.Windows.Forms.Label
    Friend WithEvents PB32 As System.Windows.Forms.PictureBox
    Friend WithEvents PB31 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents 担当3 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents 金額3 As System.Windows.Forms.Label
    Friend WithEvents PB33 As System.Windows.Forms.PictureBox
    Friend WithEvents スタイル3 As System.Windows.Forms.Label
    Friend WithEvents 日付3 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PB45 As System.Windows.Forms.PictureBox
    Friend WithEvents PB44 As System.Windows.Forms.PictureBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents メモ4 As System.Windows.Forms.Label
    Friend WithEvents 項目4 As System.Windows.Forms.Label
    Friend WithEvents PB42 As System.Windows.Forms.PictureBox
    Friend WithEvents PB41 As System.Windows.Forms.PictureBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents 担当4 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents 金額4 As System.Windows.Forms.Label
    Friend WithEvents PB43 As System.Windows.Forms.PictureBox
    Friend WithEvents スタイル4 As System.Windows.Forms.Label
    Friend WithEvents 日付4 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PB55 As System.Windows.Forms.PictureBox
    Friend WithEvents PB54 As System.Windows.Forms.PictureBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents メモ5 As System.Windows.Forms.Label
    Friend WithEvents 項目5 As System.Windows.Forms.Label
    Friend WithEvents PB52 As System.Windows.Forms.PictureBox
    Friend WithEvents PB51 As System.Windows.Forms.PictureBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents 担当5 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents 金額5 As System.Windows.Forms.Label
    Friend WithEvents PB53 As System.Windows.Forms.PictureBox
    Friend WithEvents スタイル5 As System.Windows.Forms.Label
    Friend WithEvents 日付5 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents LB15 As System.Windows.Forms.Label
    Friend WithEvents LB14 As System.Windows.Forms.Label
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Public WithEvents LB11 As System.Windows.Forms.Label
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Syuusei As System.Windows.Forms.ToolStripButton
    Friend WithEvents PB16 As System.Windows.Forms.PictureBox
    Friend WithEvents PB26 As System.Windows.Forms.PictureBox
    Friend WithEvents PB36 As System.Windows.Forms.PictureBox
    Friend WithEvents PB46 As System.Windows.Forms.PictureBox
    Friend WithEvents PB56 As System.Windows.Forms.PictureBox
    Friend WithEvents LB16 As System.Windows.Forms.Label
End Class
