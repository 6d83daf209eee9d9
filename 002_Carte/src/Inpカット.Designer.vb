<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inpカット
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inpカット))
        Me.LB11 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.カットの記入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.レジ項目 = New System.Windows.Forms.TextBox()
        Me.imgTurnRight = New System.Windows.Forms.Button()
        Me.主担当 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.imgTurnLeft = New System.Windows.Forms.Button()
        Me.PB14 = New System.Windows.Forms.PictureBox()
        Me.obj = New System.Windows.Forms.Label()
        Me.PB16 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Kingaku = New System.Windows.Forms.TextBox()
        Me.PB15 = New System.Windows.Forms.PictureBox()
        Me.スタイル = New System.Windows.Forms.TextBox()
        Me.Hiduke = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PB13 = New System.Windows.Forms.PictureBox()
        Me.PB12 = New System.Windows.Forms.PictureBox()
        Me.PB11 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.メモ = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.修正フラグ = New System.Windows.Forms.Label()
        Me.Save = New System.Windows.Forms.Button()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.項目 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.会計金額 = New System.Windows.Forms.TextBox()
        Me.候補 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtBox = New System.Windows.Forms.Label()
        Me.LB16 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV中止 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel33 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel44 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV編集 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel55 = New System.Windows.Forms.ToolStripLabel()
        Me.DGV削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel20 = New System.Windows.Forms.ToolStripLabel()
        Me.SS = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel21 = New System.Windows.Forms.ToolStripLabel()
        Me.一覧表用 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel23 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel24 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.中止 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.データクリア = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.同じ = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.フロート = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.前回と同じToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.データーの削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.カットの記入ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.前回と同じToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.一つ削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.記入完了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.戻るToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB11
        '
        Me.LB11.AutoSize = True
        Me.LB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB11.Location = New System.Drawing.Point(628, 263)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(25, 14)
        Me.LB11.TabIndex = 94
        Me.LB11.Text = "***"
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB12.Location = New System.Drawing.Point(628, 275)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(25, 14)
        Me.LB12.TabIndex = 95
        Me.LB12.Text = "***"
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB13.Location = New System.Drawing.Point(628, 287)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(25, 14)
        Me.LB13.TabIndex = 96
        Me.LB13.Text = "***"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel1.Text = " "
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(123, 22)
        Me.ToolStripLabel2.Text = "［カット］　データの記入"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel3.Text = " "
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel5.Text = " "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel4.Text = " "
        '
        'カットの記入ToolStripMenuItem
        '
        Me.カットの記入ToolStripMenuItem.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.カットの記入ToolStripMenuItem.Name = "カットの記入ToolStripMenuItem"
        Me.カットの記入ToolStripMenuItem.Size = New System.Drawing.Size(101, 20)
        Me.カットの記入ToolStripMenuItem.Text = "[ カットの記入 ]"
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
        Me.DGV.Location = New System.Drawing.Point(598, 27)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(461, 591)
        Me.DGV.TabIndex = 228
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.レジ項目)
        Me.Panel1.Controls.Add(Me.imgTurnRight)
        Me.Panel1.Controls.Add(Me.主担当)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.imgTurnLeft)
        Me.Panel1.Controls.Add(Me.PB14)
        Me.Panel1.Controls.Add(Me.obj)
        Me.Panel1.Controls.Add(Me.PB16)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Kingaku)
        Me.Panel1.Controls.Add(Me.PB15)
        Me.Panel1.Controls.Add(Me.スタイル)
        Me.Panel1.Controls.Add(Me.Hiduke)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PB13)
        Me.Panel1.Controls.Add(Me.PB12)
        Me.Panel1.Controls.Add(Me.PB11)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.メモ)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(4, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(591, 592)
        Me.Panel1.TabIndex = 230
        '
        'レジ項目
        '
        Me.レジ項目.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.レジ項目.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.レジ項目.Location = New System.Drawing.Point(125, 236)
        Me.レジ項目.Name = "レジ項目"
        Me.レジ項目.Size = New System.Drawing.Size(234, 39)
        Me.レジ項目.TabIndex = 4
        '
        'imgTurnRight
        '
        Me.imgTurnRight.BackgroundImage = My.Resources.Resources.TurnRight
        Me.imgTurnRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTurnRight.Location = New System.Drawing.Point(547, 550)
        Me.imgTurnRight.Name = "imgTurnRight"
        Me.imgTurnRight.Size = New System.Drawing.Size(40, 40)
        Me.imgTurnRight.TabIndex = 252
        Me.imgTurnRight.UseVisualStyleBackColor = True
        '
        '主担当
        '
        Me.主担当.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.主担当.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.主担当.Location = New System.Drawing.Point(125, 123)
        Me.主担当.Name = "主担当"
        Me.主担当.Size = New System.Drawing.Size(462, 39)
        Me.主担当.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FloralWhite
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(0, 349)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 115)
        Me.Label9.TabIndex = 232
        Me.Label9.Text = "メ　モ"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgTurnLeft
        '
        Me.imgTurnLeft.BackgroundImage = My.Resources.Resources.TurnLeft
        Me.imgTurnLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.imgTurnLeft.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.imgTurnLeft.Location = New System.Drawing.Point(547, 500)
        Me.imgTurnLeft.Name = "imgTurnLeft"
        Me.imgTurnLeft.Size = New System.Drawing.Size(40, 40)
        Me.imgTurnLeft.TabIndex = 251
        Me.imgTurnLeft.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.imgTurnLeft.UseVisualStyleBackColor = True
        '
        'PB14
        '
        Me.PB14.BackColor = System.Drawing.Color.FloralWhite
        Me.PB14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB14.Location = New System.Drawing.Point(277, 499)
        Me.PB14.Name = "PB14"
        Me.PB14.Size = New System.Drawing.Size(90, 90)
        Me.PB14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB14.TabIndex = 245
        Me.PB14.TabStop = False
        '
        'obj
        '
        Me.obj.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.obj.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.obj.ForeColor = System.Drawing.Color.DarkBlue
        Me.obj.Location = New System.Drawing.Point(976, 9)
        Me.obj.Name = "obj"
        Me.obj.Size = New System.Drawing.Size(43, 17)
        Me.obj.TabIndex = 244
        Me.obj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.obj.Visible = False
        '
        'PB16
        '
        Me.PB16.BackColor = System.Drawing.Color.FloralWhite
        Me.PB16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB16.Location = New System.Drawing.Point(457, 500)
        Me.PB16.Name = "PB16"
        Me.PB16.Size = New System.Drawing.Size(90, 90)
        Me.PB16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB16.TabIndex = 247
        Me.PB16.TabStop = False
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(4, 236)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 40)
        Me.Label6.TabIndex = 242
        Me.Label6.Text = "レ　ジ"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Kingaku
        '
        Me.Kingaku.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kingaku.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Kingaku.Location = New System.Drawing.Point(485, 236)
        Me.Kingaku.Name = "Kingaku"
        Me.Kingaku.Size = New System.Drawing.Size(102, 39)
        Me.Kingaku.TabIndex = 5
        Me.Kingaku.Text = "000000"
        Me.Kingaku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PB15
        '
        Me.PB15.BackColor = System.Drawing.Color.FloralWhite
        Me.PB15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB15.Location = New System.Drawing.Point(367, 499)
        Me.PB15.Name = "PB15"
        Me.PB15.Size = New System.Drawing.Size(90, 90)
        Me.PB15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB15.TabIndex = 246
        Me.PB15.TabStop = False
        '
        'スタイル
        '
        Me.スタイル.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.スタイル.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.スタイル.Location = New System.Drawing.Point(125, 191)
        Me.スタイル.Name = "スタイル"
        Me.スタイル.Size = New System.Drawing.Size(462, 39)
        Me.スタイル.TabIndex = 3
        '
        'Hiduke
        '
        Me.Hiduke.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Hiduke.Location = New System.Drawing.Point(125, 9)
        Me.Hiduke.Name = "Hiduke"
        Me.Hiduke.Size = New System.Drawing.Size(462, 39)
        Me.Hiduke.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(364, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 38)
        Me.Label4.TabIndex = 231
        Me.Label4.Text = "金額"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB13
        '
        Me.PB13.BackColor = System.Drawing.Color.FloralWhite
        Me.PB13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB13.Location = New System.Drawing.Point(187, 499)
        Me.PB13.Name = "PB13"
        Me.PB13.Size = New System.Drawing.Size(90, 90)
        Me.PB13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB13.TabIndex = 235
        Me.PB13.TabStop = False
        '
        'PB12
        '
        Me.PB12.BackColor = System.Drawing.Color.FloralWhite
        Me.PB12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB12.Location = New System.Drawing.Point(97, 499)
        Me.PB12.Name = "PB12"
        Me.PB12.Size = New System.Drawing.Size(90, 90)
        Me.PB12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB12.TabIndex = 234
        Me.PB12.TabStop = False
        '
        'PB11
        '
        Me.PB11.BackColor = System.Drawing.Color.FloralWhite
        Me.PB11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB11.Location = New System.Drawing.Point(7, 499)
        Me.PB11.Name = "PB11"
        Me.PB11.Size = New System.Drawing.Size(90, 90)
        Me.PB11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB11.TabIndex = 233
        Me.PB11.TabStop = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(4, 191)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 40)
        Me.Label3.TabIndex = 230
        Me.Label3.Text = "スタイル"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(3, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 40)
        Me.Label2.TabIndex = 229
        Me.Label2.Text = "担当者"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(4, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 40)
        Me.Label1.TabIndex = 228
        Me.Label1.Text = "日　付"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ
        '
        Me.メモ.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.メモ.Location = New System.Drawing.Point(45, 350)
        Me.メモ.Multiline = True
        Me.メモ.Name = "メモ"
        Me.メモ.Size = New System.Drawing.Size(542, 118)
        Me.メモ.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(6, 499)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 115)
        Me.Label5.TabIndex = 236
        Me.Label5.Text = "画　像"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Visible = False
        '
        '修正フラグ
        '
        Me.修正フラグ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.修正フラグ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.修正フラグ.ForeColor = System.Drawing.Color.DarkBlue
        Me.修正フラグ.Location = New System.Drawing.Point(597, 52)
        Me.修正フラグ.Name = "修正フラグ"
        Me.修正フラグ.Size = New System.Drawing.Size(43, 17)
        Me.修正フラグ.TabIndex = 250
        Me.修正フラグ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.修正フラグ.Visible = False
        '
        'Save
        '
        Me.Save.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Save.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Save.Image = My.Resources.Resources.ggray_revev
        Me.Save.Location = New System.Drawing.Point(628, 230)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(41, 19)
        Me.Save.TabIndex = 239
        Me.Save.Text = "保存"
        Me.Save.UseVisualStyleBackColor = True
        Me.Save.Visible = False
        '
        'LB15
        '
        Me.LB15.AutoSize = True
        Me.LB15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB15.Location = New System.Drawing.Point(628, 311)
        Me.LB15.Name = "LB15"
        Me.LB15.Size = New System.Drawing.Size(25, 14)
        Me.LB15.TabIndex = 248
        Me.LB15.Text = "***"
        '
        'LB14
        '
        Me.LB14.AutoSize = True
        Me.LB14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB14.Location = New System.Drawing.Point(628, 299)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(25, 14)
        Me.LB14.TabIndex = 247
        Me.LB14.Text = "***"
        '
        '項目
        '
        Me.項目.FormattingEnabled = True
        Me.項目.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.項目.Location = New System.Drawing.Point(935, 598)
        Me.項目.Name = "項目"
        Me.項目.Size = New System.Drawing.Size(82, 20)
        Me.項目.TabIndex = 236
        Me.項目.Tag = "2"
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label32.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label32.Location = New System.Drawing.Point(1018, 579)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 18)
        Me.Label32.TabIndex = 235
        Me.Label32.Text = "金額"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label33.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label33.Location = New System.Drawing.Point(599, 579)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(333, 18)
        Me.Label33.TabIndex = 233
        Me.Label33.Text = "候　補"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '会計金額
        '
        Me.会計金額.Location = New System.Drawing.Point(1018, 599)
        Me.会計金額.Name = "会計金額"
        Me.会計金額.Size = New System.Drawing.Size(41, 19)
        Me.会計金額.TabIndex = 232
        Me.会計金額.Text = "000000"
        '
        '候補
        '
        Me.候補.Location = New System.Drawing.Point(599, 599)
        Me.候補.Name = "候補"
        Me.候補.Size = New System.Drawing.Size(334, 19)
        Me.候補.TabIndex = 231
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label34.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label34.Location = New System.Drawing.Point(935, 579)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(81, 18)
        Me.Label34.TabIndex = 234
        Me.Label34.Text = "項目"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtBox
        '
        Me.TxtBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TxtBox.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TxtBox.ForeColor = System.Drawing.Color.DarkBlue
        Me.TxtBox.Location = New System.Drawing.Point(12, 621)
        Me.TxtBox.Name = "TxtBox"
        Me.TxtBox.Size = New System.Drawing.Size(43, 15)
        Me.TxtBox.TabIndex = 237
        Me.TxtBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TxtBox.Visible = False
        '
        'LB16
        '
        Me.LB16.AutoSize = True
        Me.LB16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB16.Location = New System.Drawing.Point(628, 323)
        Me.LB16.Name = "LB16"
        Me.LB16.Size = New System.Drawing.Size(25, 14)
        Me.LB16.TabIndex = 249
        Me.LB16.Text = "***"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ygray
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel16, Me.DGV中止, Me.ToolStripLabel33, Me.DGV保存, Me.ToolStripLabel44, Me.DGV編集, Me.ToolStripLabel55, Me.DGV削除, Me.ToolStripLabel20, Me.SS, Me.ToolStripLabel21, Me.一覧表用, Me.ToolStripLabel23, Me.ToolStripLabel24})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 621)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(1060, 24)
        Me.MenuStrip2.TabIndex = 229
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
        'ToolStripLabel55
        '
        Me.ToolStripLabel55.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel55.Name = "ToolStripLabel55"
        Me.ToolStripLabel55.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel55.Text = " "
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
        '一覧表用
        '
        Me.一覧表用.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.一覧表用.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.一覧表用.Name = "一覧表用"
        Me.一覧表用.Size = New System.Drawing.Size(57, 17)
        Me.一覧表用.Text = "一覧表用"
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
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.ggray
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel8, Me.ToolStripLabel17, Me.ToolStripLabel18, Me.ToolStripLabel15, Me.保存, Me.ToolStripLabel7, Me.ToolStripLabel6, Me.中止, Me.ToolStripLabel11, Me.データクリア, Me.ToolStripLabel9, Me.削除, Me.ToolStripLabel10, Me.同じ, Me.Title, Me.ToolStripLabel14, Me.ToolStripLabel12})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1060, 24)
        Me.MenuStrip1.TabIndex = 97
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
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel17.Text = " "
        Me.ToolStripLabel17.Visible = False
        '
        'ToolStripLabel18
        '
        Me.ToolStripLabel18.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel18.Name = "ToolStripLabel18"
        Me.ToolStripLabel18.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel18.Text = " "
        Me.ToolStripLabel18.Visible = False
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
        Me.保存.Size = New System.Drawing.Size(35, 17)
        Me.保存.Text = "保存"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel7.Text = " "
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel6.Text = " "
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
        Me.データクリア.Size = New System.Drawing.Size(36, 17)
        Me.データクリア.Text = "クリア"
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
        Me.削除.Size = New System.Drawing.Size(35, 17)
        Me.削除.Text = "削除"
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
        Me.同じ.Size = New System.Drawing.Size(32, 17)
        Me.同じ.Text = "同じ"
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(79, 17)
        Me.Title.Text = " カットの記入 "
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
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton1.Text = "完了"
        '
        'フロート
        '
        Me.フロート.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.フロート.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.フロート.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.フロート.Image = CType(resources.GetObject("フロート.Image"), System.Drawing.Image)
        Me.フロート.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.フロート.Name = "フロート"
        Me.フロート.Size = New System.Drawing.Size(33, 22)
        Me.フロート.Text = "移動"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton2.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Maroon
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripButton2.Text = "中止"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.AutoSize = False
        Me.ToolStripMenuItem1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(111, 23)
        Me.ToolStripMenuItem1.Text = " [ カットの記入 ] "
        Me.ToolStripMenuItem1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        '前回と同じToolStripMenuItem
        '
        Me.前回と同じToolStripMenuItem.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.前回と同じToolStripMenuItem.Name = "前回と同じToolStripMenuItem"
        Me.前回と同じToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.前回と同じToolStripMenuItem.Text = "前回と同じ"
        '
        'データーの削除ToolStripMenuItem
        '
        Me.データーの削除ToolStripMenuItem.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.データーの削除ToolStripMenuItem.Name = "データーの削除ToolStripMenuItem"
        Me.データーの削除ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.データーの削除ToolStripMenuItem.Text = "データーの削除"
        '
        'カットの記入ToolStripMenuItem1
        '
        Me.カットの記入ToolStripMenuItem1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.カットの記入ToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.カットの記入ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.カットの記入ToolStripMenuItem1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.カットの記入ToolStripMenuItem1.ForeColor = System.Drawing.Color.DarkGreen
        Me.カットの記入ToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(1)
        Me.カットの記入ToolStripMenuItem1.Name = "カットの記入ToolStripMenuItem1"
        Me.カットの記入ToolStripMenuItem1.Size = New System.Drawing.Size(81, 18)
        Me.カットの記入ToolStripMenuItem1.Text = "カットの記入"
        '
        '前回と同じToolStripMenuItem1
        '
        Me.前回と同じToolStripMenuItem1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.前回と同じToolStripMenuItem1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.前回と同じToolStripMenuItem1.ForeColor = System.Drawing.Color.DarkGreen
        Me.前回と同じToolStripMenuItem1.Name = "前回と同じToolStripMenuItem1"
        Me.前回と同じToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.前回と同じToolStripMenuItem1.Text = "前回と同じ"
        '
        '一つ削除ToolStripMenuItem
        '
        Me.一つ削除ToolStripMenuItem.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.一つ削除ToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.一つ削除ToolStripMenuItem.ForeColor = System.Drawing.Color.DarkGreen
        Me.一つ削除ToolStripMenuItem.Name = "一つ削除ToolStripMenuItem"
        Me.一つ削除ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.一つ削除ToolStripMenuItem.Text = "一つ　削除"
        '
        '記入完了ToolStripMenuItem
        '
        Me.記入完了ToolStripMenuItem.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.記入完了ToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.記入完了ToolStripMenuItem.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.記入完了ToolStripMenuItem.ForeColor = System.Drawing.Color.SteelBlue
        Me.記入完了ToolStripMenuItem.Margin = New System.Windows.Forms.Padding(1)
        Me.記入完了ToolStripMenuItem.Name = "記入完了ToolStripMenuItem"
        Me.記入完了ToolStripMenuItem.Size = New System.Drawing.Size(69, 18)
        Me.記入完了ToolStripMenuItem.Text = "記入完了"
        '
        '戻るToolStripMenuItem
        '
        Me.戻るToolStripMenuItem.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.戻るToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.戻るToolStripMenuItem.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.戻るToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.戻るToolStripMenuItem.Margin = New System.Windows.Forms.Padding(1)
        Me.戻るToolStripMenuItem.Name = "戻るToolStripMenuItem"
        Me.戻るToolStripMenuItem.Size = New System.Drawing.Size(49, 18)
        Me.戻るToolStripMenuItem.Text = "戻　る"
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(1086, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(360, 360)
        Me.Label7.TabIndex = 253
        Me.Label7.Text = "Label7"
        '
        'Inpカット
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(1060, 645)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.LB16)
        Me.Controls.Add(Me.LB15)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.修正フラグ)
        Me.Controls.Add(Me.LB14)
        Me.Controls.Add(Me.LB11)
        Me.Controls.Add(Me.LB12)
        Me.Controls.Add(Me.LB13)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.TxtBox)
        Me.Controls.Add(Me.項目)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.会計金額)
        Me.Controls.Add(Me.候補)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Inpカット"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PB14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents フロート As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents カットの記入ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 前回と同じToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents データーの削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カットの記入ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 前回と同じToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 一つ削除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 記入完了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 戻るToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 中止 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 削除 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 同じ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents データクリア As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV中止 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel33 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel44 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV編集 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel55 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DGV削除 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel20 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SS As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel21 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 一覧表用 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel23 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel24 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Kingaku As System.Windows.Forms.TextBox
    Friend WithEvents スタイル As System.Windows.Forms.TextBox
    Friend WithEvents Hiduke As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PB13 As System.Windows.Forms.PictureBox
    Friend WithEvents PB12 As System.Windows.Forms.PictureBox
    Friend WithEvents PB11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents メモ As System.Windows.Forms.TextBox
    Friend WithEvents 項目 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents 会計金額 As System.Windows.Forms.TextBox
    Friend WithEvents 候補 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents LB15 As System.Windows.Forms.Label
    Friend WithEvents LB14 As System.Windows.Forms.Label
    Friend WithEvents PB15 As PictureBox
    Friend WithEvents PB14 As PictureBox
    Public WithEvents obj As Label
    Public WithEvents TxtBox As Label
    Friend WithEvents ToolStripLabel17 As ToolStripLabel
    Friend WithEvents ToolStripLabel18 As ToolStripLabel
    Public WithEvents DGV As DataGridView
    Friend WithEvents 主担当 As TextBox
    Friend WithEvents レジ項目 As TextBox
    Friend WithEvents Save As Button
    Public WithEvents LB11 As Label
    Public WithEvents 修正フラグ As Label
    Friend WithEvents PB16 As PictureBox
    Friend WithEvents LB16 As Label
    Friend WithEvents imgTurnRight As Button
    Friend WithEvents imgTurnLeft As Button
    Friend WithEvents Label7 As Label
End Class
