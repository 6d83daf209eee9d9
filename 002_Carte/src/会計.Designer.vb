Partial Class 会計
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(会計))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Sel_Month = New System.Windows.Forms.Button()
        Me.TukiM = New System.Windows.Forms.Button()
        Me.TukiP = New System.Windows.Forms.Button()
        Me.NenM = New System.Windows.Forms.Button()
        Me.NenP = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tuki = New System.Windows.Forms.TextBox()
        Me.Nen = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Evry_Day = New System.Windows.Forms.Button()
        Me.HiM = New System.Windows.Forms.Button()
        Me.HiP = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Hi = New System.Windows.Forms.TextBox()
        Me.Nippou_Panel = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PageM = New System.Windows.Forms.Button()
        Me.PageP = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Page = New System.Windows.Forms.TextBox()
        Me.col = New System.Windows.Forms.Label()
        Me.row = New System.Windows.Forms.Label()
        Me.Label_Width = New System.Windows.Forms.Label()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.DGV2 = New System.Windows.Forms.DataGridView()
        Me.Page_Max = New System.Windows.Forms.Label()
        Me.DGV_Syuusi = New System.Windows.Forms.DataGridView()
        Me.DGV_Tantou = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.按分 = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.P_Dialog = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.prnName = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MenuForPrint = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel19 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip_Page_ = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel21 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip_Date = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel22 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel23 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel24 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel25 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel26 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel27 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel28 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel30 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel32 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel33 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.閉じる = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.Min = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.日計 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.収入支出表示 = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.Theme = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.売上表 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel39 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel38 = New System.Windows.Forms.ToolStripLabel()
        Me.btn簡易売上 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel34 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.売上印刷 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.売上表示 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel36 = New System.Windows.Forms.ToolStripLabel()
        Me.Nippow_Prn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel29 = New System.Windows.Forms.ToolStripLabel()
        Me.Nippou = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel37 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel31 = New System.Windows.Forms.ToolStripLabel()
        Me.月報印刷 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.月報 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel20 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel35 = New System.Windows.Forms.ToolStripLabel()
        Me.再来店率 = New System.Windows.Forms.ToolStripButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DGV_Goukei = New System.Windows.Forms.DataGridView()
        Me.TimerDGV_MouceClick = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Nippou_Panel.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Syuusi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Tantou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.MenuForPrint.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Goukei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Sel_Month)
        Me.Panel2.Controls.Add(Me.TukiM)
        Me.Panel2.Controls.Add(Me.TukiP)
        Me.Panel2.Controls.Add(Me.NenM)
        Me.Panel2.Controls.Add(Me.NenP)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Tuki)
        Me.Panel2.Controls.Add(Me.Nen)
        Me.Panel2.Location = New System.Drawing.Point(2, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(98, 82)
        Me.Panel2.TabIndex = 0
        '
        'Sel_Month
        '
        Me.Sel_Month.Location = New System.Drawing.Point(3, 57)
        Me.Sel_Month.Name = "Sel_Month"
        Me.Sel_Month.Size = New System.Drawing.Size(91, 20)
        Me.Sel_Month.TabIndex = 20
        Me.Sel_Month.Text = "月の変更"
        Me.Sel_Month.UseVisualStyleBackColor = True
        '
        'TukiM
        '
        Me.TukiM.Location = New System.Drawing.Point(54, 39)
        Me.TukiM.Name = "TukiM"
        Me.TukiM.Size = New System.Drawing.Size(40, 19)
        Me.TukiM.TabIndex = 19
        Me.TukiM.Text = "－"
        Me.TukiM.UseVisualStyleBackColor = True
        '
        'TukiP
        '
        Me.TukiP.Location = New System.Drawing.Point(53, 1)
        Me.TukiP.Name = "TukiP"
        Me.TukiP.Size = New System.Drawing.Size(40, 19)
        Me.TukiP.TabIndex = 17
        Me.TukiP.Text = "＋"
        Me.TukiP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TukiP.UseVisualStyleBackColor = True
        '
        'NenM
        '
        Me.NenM.Location = New System.Drawing.Point(3, 39)
        Me.NenM.Name = "NenM"
        Me.NenM.Size = New System.Drawing.Size(43, 19)
        Me.NenM.TabIndex = 18
        Me.NenM.Text = "－"
        Me.NenM.UseVisualStyleBackColor = True
        '
        'NenP
        '
        Me.NenP.Location = New System.Drawing.Point(3, 1)
        Me.NenP.Name = "NenP"
        Me.NenP.Size = New System.Drawing.Size(43, 19)
        Me.NenP.TabIndex = 16
        Me.NenP.Text = "＋"
        Me.NenP.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(75, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "月"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "年"
        '
        'Tuki
        '
        Me.Tuki.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Tuki.Location = New System.Drawing.Point(55, 20)
        Me.Tuki.Name = "Tuki"
        Me.Tuki.Size = New System.Drawing.Size(20, 19)
        Me.Tuki.TabIndex = 13
        Me.Tuki.Text = "00"
        Me.Tuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nen
        '
        Me.Nen.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Nen.Location = New System.Drawing.Point(5, 20)
        Me.Nen.Name = "Nen"
        Me.Nen.Size = New System.Drawing.Size(29, 19)
        Me.Nen.TabIndex = 12
        Me.Nen.Text = "0000"
        Me.Nen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Evry_Day)
        Me.Panel3.Controls.Add(Me.HiM)
        Me.Panel3.Controls.Add(Me.HiP)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Hi)
        Me.Panel3.Location = New System.Drawing.Point(102, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(45, 82)
        Me.Panel3.TabIndex = 13
        '
        'Evry_Day
        '
        Me.Evry_Day.Location = New System.Drawing.Point(2, 57)
        Me.Evry_Day.Name = "Evry_Day"
        Me.Evry_Day.Size = New System.Drawing.Size(40, 20)
        Me.Evry_Day.TabIndex = 17
        Me.Evry_Day.Text = "日毎"
        Me.Evry_Day.UseVisualStyleBackColor = True
        '
        'HiM
        '
        Me.HiM.Location = New System.Drawing.Point(2, 39)
        Me.HiM.Name = "HiM"
        Me.HiM.Size = New System.Drawing.Size(40, 19)
        Me.HiM.TabIndex = 16
        Me.HiM.Text = "－"
        Me.HiM.UseVisualStyleBackColor = True
        '
        'HiP
        '
        Me.HiP.Location = New System.Drawing.Point(2, 1)
        Me.HiP.Name = "HiP"
        Me.HiP.Size = New System.Drawing.Size(40, 19)
        Me.HiP.TabIndex = 15
        Me.HiP.Text = "＋"
        Me.HiP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.HiP.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "日"
        '
        'Hi
        '
        Me.Hi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Hi.Location = New System.Drawing.Point(5, 20)
        Me.Hi.Name = "Hi"
        Me.Hi.Size = New System.Drawing.Size(20, 19)
        Me.Hi.TabIndex = 13
        Me.Hi.Text = "00"
        Me.Hi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nippou_Panel
        '
        Me.Nippou_Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Nippou_Panel.Controls.Add(Me.Label5)
        Me.Nippou_Panel.Controls.Add(Me.PageM)
        Me.Nippou_Panel.Controls.Add(Me.PageP)
        Me.Nippou_Panel.Controls.Add(Me.Label4)
        Me.Nippou_Panel.Controls.Add(Me.Page)
        Me.Nippou_Panel.Location = New System.Drawing.Point(150, 27)
        Me.Nippou_Panel.Name = "Nippou_Panel"
        Me.Nippou_Panel.Size = New System.Drawing.Size(57, 82)
        Me.Nippou_Panel.TabIndex = 14
        Me.Nippou_Panel.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Teal
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 17)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "ページ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PageM
        '
        Me.PageM.Location = New System.Drawing.Point(2, 58)
        Me.PageM.Name = "PageM"
        Me.PageM.Size = New System.Drawing.Size(50, 19)
        Me.PageM.TabIndex = 16
        Me.PageM.Text = "－"
        Me.PageM.UseVisualStyleBackColor = True
        '
        'PageP
        '
        Me.PageP.Location = New System.Drawing.Point(2, 20)
        Me.PageP.Name = "PageP"
        Me.PageP.Size = New System.Drawing.Size(50, 19)
        Me.PageP.TabIndex = 15
        Me.PageP.Text = "＋"
        Me.PageP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PageP.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "page"
        '
        'Page
        '
        Me.Page.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Page.Location = New System.Drawing.Point(5, 39)
        Me.Page.Name = "Page"
        Me.Page.Size = New System.Drawing.Size(20, 19)
        Me.Page.TabIndex = 13
        Me.Page.Text = "00"
        Me.Page.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Page.WordWrap = False
        '
        'col
        '
        Me.col.AutoSize = True
        Me.col.Location = New System.Drawing.Point(818, 83)
        Me.col.Name = "col"
        Me.col.Size = New System.Drawing.Size(29, 12)
        Me.col.TabIndex = 124
        Me.col.Text = "page"
        Me.col.Visible = False
        '
        'row
        '
        Me.row.AutoSize = True
        Me.row.Location = New System.Drawing.Point(818, 97)
        Me.row.Name = "row"
        Me.row.Size = New System.Drawing.Size(29, 12)
        Me.row.TabIndex = 125
        Me.row.Text = "page"
        Me.row.Visible = False
        '
        'Label_Width
        '
        Me.Label_Width.AutoSize = True
        Me.Label_Width.Location = New System.Drawing.Point(885, 108)
        Me.Label_Width.Name = "Label_Width"
        Me.Label_Width.Size = New System.Drawing.Size(99, 12)
        Me.Label_Width.TabIndex = 126
        Me.Label_Width.Text = "文字の長さを調べる"
        Me.Label_Width.Visible = False
        '
        'DGV
        '
        Me.DGV.AllowDrop = True
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.AllowUserToResizeColumns = False
        Me.DGV.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.DGV.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV.CausesValidation = False
        Me.DGV.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedVertical
        Me.DGV.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV.ColumnHeadersHeight = 120
        Me.DGV.GridColor = System.Drawing.Color.Ivory
        Me.DGV.Location = New System.Drawing.Point(20, 110)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightYellow
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.RowTemplate.Height = 14
        Me.DGV.RowTemplate.ReadOnly = True
        Me.DGV.Size = New System.Drawing.Size(1254, 600)
        Me.DGV.TabIndex = 219
        Me.DGV.Visible = False
        '
        'DGV2
        '
        Me.DGV2.AllowUserToAddRows = False
        Me.DGV2.AllowUserToDeleteRows = False
        Me.DGV2.AllowUserToResizeColumns = False
        Me.DGV2.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightYellow
        Me.DGV2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.DGV2.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGV2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV2.CausesValidation = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGV2.ColumnHeadersHeight = 120
        Me.DGV2.ColumnHeadersVisible = False
        Me.DGV2.Location = New System.Drawing.Point(2, 574)
        Me.DGV2.MultiSelect = False
        Me.DGV2.Name = "DGV2"
        Me.DGV2.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV2.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGV2.RowHeadersVisible = False
        Me.DGV2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LightYellow
        Me.DGV2.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DGV2.RowTemplate.Height = 14
        Me.DGV2.RowTemplate.ReadOnly = True
        Me.DGV2.Size = New System.Drawing.Size(1254, 229)
        Me.DGV2.TabIndex = 220
        Me.DGV2.Visible = False
        '
        'Page_Max
        '
        Me.Page_Max.AutoSize = True
        Me.Page_Max.Location = New System.Drawing.Point(933, 86)
        Me.Page_Max.Name = "Page_Max"
        Me.Page_Max.Size = New System.Drawing.Size(51, 12)
        Me.Page_Max.TabIndex = 221
        Me.Page_Max.Text = "PageMax"
        Me.Page_Max.Visible = False
        '
        'DGV_Syuusi
        '
        Me.DGV_Syuusi.AllowDrop = True
        Me.DGV_Syuusi.AllowUserToAddRows = False
        Me.DGV_Syuusi.AllowUserToDeleteRows = False
        Me.DGV_Syuusi.AllowUserToOrderColumns = True
        Me.DGV_Syuusi.AllowUserToResizeColumns = False
        Me.DGV_Syuusi.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LightYellow
        Me.DGV_Syuusi.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGV_Syuusi.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.DGV_Syuusi.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGV_Syuusi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV_Syuusi.CausesValidation = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Syuusi.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DGV_Syuusi.ColumnHeadersHeight = 120
        Me.DGV_Syuusi.Location = New System.Drawing.Point(0, 110)
        Me.DGV_Syuusi.MultiSelect = False
        Me.DGV_Syuusi.Name = "DGV_Syuusi"
        Me.DGV_Syuusi.ReadOnly = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Syuusi.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DGV_Syuusi.RowHeadersVisible = False
        Me.DGV_Syuusi.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LightYellow
        Me.DGV_Syuusi.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.DGV_Syuusi.RowTemplate.Height = 14
        Me.DGV_Syuusi.RowTemplate.ReadOnly = True
        Me.DGV_Syuusi.Size = New System.Drawing.Size(1254, 645)
        Me.DGV_Syuusi.TabIndex = 222
        '
        'DGV_Tantou
        '
        Me.DGV_Tantou.AllowDrop = True
        Me.DGV_Tantou.AllowUserToAddRows = False
        Me.DGV_Tantou.AllowUserToDeleteRows = False
        Me.DGV_Tantou.AllowUserToOrderColumns = True
        Me.DGV_Tantou.AllowUserToResizeColumns = False
        Me.DGV_Tantou.AllowUserToResizeRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        Me.DGV_Tantou.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.DGV_Tantou.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader
        Me.DGV_Tantou.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.DGV_Tantou.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Tantou.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV_Tantou.CausesValidation = False
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Tantou.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DGV_Tantou.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Tantou.Location = New System.Drawing.Point(2, 110)
        Me.DGV_Tantou.MultiSelect = False
        Me.DGV_Tantou.Name = "DGV_Tantou"
        Me.DGV_Tantou.ReadOnly = True
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.LightGoldenrodYellow
        DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Tantou.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DGV_Tantou.RowHeadersVisible = False
        Me.DGV_Tantou.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.LightYellow
        Me.DGV_Tantou.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DGV_Tantou.RowTemplate.Height = 14
        Me.DGV_Tantou.RowTemplate.ReadOnly = True
        Me.DGV_Tantou.Size = New System.Drawing.Size(1254, 570)
        Me.DGV_Tantou.TabIndex = 224
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.按分)
        Me.Panel1.Location = New System.Drawing.Point(745, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(239, 43)
        Me.Panel1.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(216, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 232
        Me.Label6.Text = "%"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(230, 12)
        Me.Label7.TabIndex = 231
        Me.Label7.Text = "担当別集計でのアシスタントの技術料金の比率"
        '
        '按分
        '
        Me.按分.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Anbun", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.按分.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.按分.Location = New System.Drawing.Point(187, 17)
        Me.按分.Name = "按分"
        Me.按分.Size = New System.Drawing.Size(27, 19)
        Me.按分.TabIndex = 229
        Me.按分.Text = My.MySettings.Default.Anbun
        Me.按分.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBox1)
        Me.GroupBox5.Controls.Add(Me.P_Dialog)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.prnName)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Location = New System.Drawing.Point(280, 22)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(399, 87)
        Me.GroupBox5.TabIndex = 226
        Me.GroupBox5.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Syuukei_prn_Paper", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(96, 34)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(300, 20)
        Me.ComboBox1.TabIndex = 41
        Me.ComboBox1.Text = My.MySettings.Default.Syuukei_prn_Paper
        '
        'P_Dialog
        '
        Me.P_Dialog.Location = New System.Drawing.Point(24, 57)
        Me.P_Dialog.Name = "P_Dialog"
        Me.P_Dialog.Size = New System.Drawing.Size(372, 23)
        Me.P_Dialog.TabIndex = 40
        Me.P_Dialog.Text = "プリンタの詳細設定"
        Me.P_Dialog.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(21, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 12)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "プリンタ選択"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prnName
        '
        Me.prnName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Syuukei_prn_Name", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.prnName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prnName.FormattingEnabled = True
        Me.prnName.Location = New System.Drawing.Point(96, 12)
        Me.prnName.Name = "prnName"
        Me.prnName.Size = New System.Drawing.Size(300, 20)
        Me.prnName.TabIndex = 38
        Me.prnName.Text = My.MySettings.Default.Syuukei_prn_Name
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 12)
        Me.Label12.TabIndex = 37
        Me.Label12.Text = "用紙のサイズ"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'MenuForPrint
        '
        Me.MenuForPrint.AllowMerge = False
        Me.MenuForPrint.AutoSize = False
        Me.MenuForPrint.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.MenuForPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuForPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel17, Me.ToolStripLabel18, Me.ToolStripLabel19, Me.ToolStrip_Page_, Me.ToolStripLabel21, Me.ToolStrip_Date, Me.ToolStripLabel22, Me.ToolStripLabel23, Me.ToolStripLabel24, Me.ToolStripLabel25, Me.ToolStripLabel26, Me.ToolStripLabel27, Me.ToolStripLabel28, Me.ToolStripLabel30, Me.ToolStripLabel32, Me.ToolStripLabel33})
        Me.MenuForPrint.Location = New System.Drawing.Point(0, 26)
        Me.MenuForPrint.Name = "MenuForPrint"
        Me.MenuForPrint.Size = New System.Drawing.Size(996, 26)
        Me.MenuForPrint.TabIndex = 227
        Me.MenuForPrint.Text = "MenuStrip2"
        Me.MenuForPrint.Visible = False
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel17.Enabled = False
        Me.ToolStripLabel17.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel17.Text = " "
        '
        'ToolStripLabel18
        '
        Me.ToolStripLabel18.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel18.Name = "ToolStripLabel18"
        Me.ToolStripLabel18.Size = New System.Drawing.Size(0, 19)
        '
        'ToolStripLabel19
        '
        Me.ToolStripLabel19.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel19.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel19.Name = "ToolStripLabel19"
        Me.ToolStripLabel19.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel19.Text = " "
        '
        'ToolStrip_Page_
        '
        Me.ToolStrip_Page_.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStrip_Page_.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip_Page_.Name = "ToolStrip_Page_"
        Me.ToolStrip_Page_.Size = New System.Drawing.Size(38, 19)
        Me.ToolStrip_Page_.Text = "ページ"
        '
        'ToolStripLabel21
        '
        Me.ToolStripLabel21.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel21.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel21.Name = "ToolStripLabel21"
        Me.ToolStripLabel21.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel21.Text = " "
        '
        'ToolStrip_Date
        '
        Me.ToolStrip_Date.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStrip_Date.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip_Date.Name = "ToolStrip_Date"
        Me.ToolStrip_Date.Size = New System.Drawing.Size(73, 19)
        Me.ToolStrip_Date.Text = "****年**月"
        '
        'ToolStripLabel22
        '
        Me.ToolStripLabel22.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel22.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel22.Name = "ToolStripLabel22"
        Me.ToolStripLabel22.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel22.Text = " "
        '
        'ToolStripLabel23
        '
        Me.ToolStripLabel23.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel23.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel23.Name = "ToolStripLabel23"
        Me.ToolStripLabel23.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel23.Text = " "
        '
        'ToolStripLabel24
        '
        Me.ToolStripLabel24.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel24.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel24.Name = "ToolStripLabel24"
        Me.ToolStripLabel24.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel24.Text = " "
        '
        'ToolStripLabel25
        '
        Me.ToolStripLabel25.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel25.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel25.Name = "ToolStripLabel25"
        Me.ToolStripLabel25.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel25.Text = " "
        '
        'ToolStripLabel26
        '
        Me.ToolStripLabel26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel26.Name = "ToolStripLabel26"
        Me.ToolStripLabel26.Size = New System.Drawing.Size(62, 19)
        Me.ToolStripLabel26.Text = "　集計表　"
        '
        'ToolStripLabel27
        '
        Me.ToolStripLabel27.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel27.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel27.Enabled = False
        Me.ToolStripLabel27.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel27.Name = "ToolStripLabel27"
        Me.ToolStripLabel27.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel27.Text = " "
        '
        'ToolStripLabel28
        '
        Me.ToolStripLabel28.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel28.Name = "ToolStripLabel28"
        Me.ToolStripLabel28.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel28.Text = " "
        '
        'ToolStripLabel30
        '
        Me.ToolStripLabel30.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel30.Name = "ToolStripLabel30"
        Me.ToolStripLabel30.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel30.Text = " "
        '
        'ToolStripLabel32
        '
        Me.ToolStripLabel32.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel32.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel32.Name = "ToolStripLabel32"
        Me.ToolStripLabel32.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel32.Text = " "
        '
        'ToolStripLabel33
        '
        Me.ToolStripLabel33.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel33.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel33.Name = "ToolStripLabel33"
        Me.ToolStripLabel33.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel33.Text = " "
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripLabel4, Me.ToolStripLabel9, Me.閉じる, Me.ToolStripLabel8, Me.Min, Me.ToolStripLabel10, Me.日計, Me.ToolStripLabel16, Me.ToolStripLabel15, Me.ToolStripLabel6, Me.収入支出表示, Me.Title, Me.ToolStripLabel2, Me.ToolStripLabel11, Me.Theme, Me.ToolStripLabel12, Me.ToolStripLabel13, Me.売上表, Me.ToolStripLabel39, Me.ToolStripLabel38, Me.btn簡易売上, Me.ToolStripLabel34, Me.ToolStripLabel5, Me.売上印刷, Me.ToolStripLabel14, Me.売上表示, Me.ToolStripLabel7, Me.ToolStripLabel36, Me.Nippow_Prn, Me.ToolStripLabel29, Me.Nippou, Me.ToolStripLabel37, Me.ToolStripLabel31, Me.月報印刷, Me.ToolStripLabel3, Me.月報, Me.ToolStripLabel20, Me.ToolStripLabel35, Me.再来店率})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1460, 26)
        Me.MenuStrip1.TabIndex = 123
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.Enabled = False
        Me.ToolStripLabel1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel1.Text = " "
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
        Me.ToolStripLabel9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel9.Text = " "
        '
        '閉じる
        '
        Me.閉じる.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.閉じる.AutoSize = False
        Me.閉じる.BackColor = System.Drawing.Color.Transparent
        Me.閉じる.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.閉じる.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.閉じる.Image = My.Resources.Resources.button_green_close
        Me.閉じる.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(23, 23)
        Me.閉じる.Text = "閉じる"
        Me.閉じる.ToolTipText = "データを一つ削除します"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel8.Text = " "
        '
        'Min
        '
        Me.Min.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Min.AutoSize = False
        Me.Min.BackColor = System.Drawing.Color.Transparent
        Me.Min.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Min.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Min.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Min.Image = My.Resources.Resources.button_green_delete
        Me.Min.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Min.Name = "Min"
        Me.Min.Size = New System.Drawing.Size(23, 23)
        Me.Min.Text = "最小化"
        Me.Min.ToolTipText = "データを一つ削除します"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel10.Text = " "
        '
        '日計
        '
        Me.日計.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.日計.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.日計.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.日計.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.日計.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.日計.Image = CType(resources.GetObject("日計.Image"), System.Drawing.Image)
        Me.日計.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.日計.Name = "日計"
        Me.日計.Size = New System.Drawing.Size(35, 19)
        Me.日計.Text = "日計"
        Me.日計.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.日計.ToolTipText = "日計"
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel16.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel16.Text = " "
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel15.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel15.Text = " "
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel6.Text = " "
        '
        '収入支出表示
        '
        Me.収入支出表示.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.収入支出表示.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.収入支出表示.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.収入支出表示.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.収入支出表示.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.収入支出表示.Image = CType(resources.GetObject("収入支出表示.Image"), System.Drawing.Image)
        Me.収入支出表示.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.収入支出表示.Name = "収入支出表示"
        Me.収入支出表示.Size = New System.Drawing.Size(92, 19)
        Me.収入支出表示.Text = "収入支出表示 "
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(62, 19)
        Me.Title.Text = "　集計表　"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel2.Enabled = False
        Me.ToolStripLabel2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel2.Text = " "
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel11.Text = " "
        '
        'Theme
        '
        Me.Theme.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Theme.Name = "Theme"
        Me.Theme.Size = New System.Drawing.Size(62, 19)
        Me.Theme.Text = "　集計表　"
        Me.Theme.Visible = False
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel12.Text = " "
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel13.Enabled = False
        Me.ToolStripLabel13.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel13.Text = " "
        '
        '売上表
        '
        Me.売上表.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.売上表.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.売上表.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.売上表.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.売上表.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.売上表.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.売上表.Image = CType(resources.GetObject("売上表.Image"), System.Drawing.Image)
        Me.売上表.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.売上表.Name = "売上表"
        Me.売上表.Size = New System.Drawing.Size(95, 19)
        Me.売上表.Text = " 簡易売上テスト"
        Me.売上表.Visible = False
        '
        'ToolStripLabel39
        '
        Me.ToolStripLabel39.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel39.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel39.Name = "ToolStripLabel39"
        Me.ToolStripLabel39.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel39.Text = " "
        '
        'ToolStripLabel38
        '
        Me.ToolStripLabel38.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel38.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel38.Name = "ToolStripLabel38"
        Me.ToolStripLabel38.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel38.Text = " "
        '
        'btn簡易売上
        '
        Me.btn簡易売上.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btn簡易売上.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.btn簡易売上.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn簡易売上.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btn簡易売上.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn簡易売上.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.btn簡易売上.Image = CType(resources.GetObject("btn簡易売上.Image"), System.Drawing.Image)
        Me.btn簡易売上.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn簡易売上.Name = "btn簡易売上"
        Me.btn簡易売上.Size = New System.Drawing.Size(97, 19)
        Me.btn簡易売上.Text = " 簡易売上表示 "
        '
        'ToolStripLabel34
        '
        Me.ToolStripLabel34.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel34.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel34.Name = "ToolStripLabel34"
        Me.ToolStripLabel34.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel34.Text = " "
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel5.Text = " "
        '
        '売上印刷
        '
        Me.売上印刷.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.売上印刷.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.売上印刷.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.売上印刷.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.売上印刷.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.売上印刷.Image = CType(resources.GetObject("売上印刷.Image"), System.Drawing.Image)
        Me.売上印刷.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.売上印刷.Name = "売上印刷"
        Me.売上印刷.Size = New System.Drawing.Size(61, 19)
        Me.売上印刷.Text = "売上印刷"
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel14.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel14.Text = " "
        '
        '売上表示
        '
        Me.売上表示.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.売上表示.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.売上表示.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.売上表示.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.売上表示.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.売上表示.Image = CType(resources.GetObject("売上表示.Image"), System.Drawing.Image)
        Me.売上表示.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.売上表示.Name = "売上表示"
        Me.売上表示.Size = New System.Drawing.Size(71, 19)
        Me.売上表示.Text = " 売上表示 "
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel7.Text = " "
        '
        'ToolStripLabel36
        '
        Me.ToolStripLabel36.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel36.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel36.Name = "ToolStripLabel36"
        Me.ToolStripLabel36.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel36.Text = " "
        '
        'Nippow_Prn
        '
        Me.Nippow_Prn.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Nippow_Prn.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.Nippow_Prn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Nippow_Prn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Nippow_Prn.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Nippow_Prn.Image = CType(resources.GetObject("Nippow_Prn.Image"), System.Drawing.Image)
        Me.Nippow_Prn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Nippow_Prn.Name = "Nippow_Prn"
        Me.Nippow_Prn.Size = New System.Drawing.Size(61, 19)
        Me.Nippow_Prn.Text = "日報印刷"
        '
        'ToolStripLabel29
        '
        Me.ToolStripLabel29.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel29.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel29.Name = "ToolStripLabel29"
        Me.ToolStripLabel29.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel29.Text = " "
        '
        'Nippou
        '
        Me.Nippou.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Nippou.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.Nippou.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Nippou.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Nippou.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Nippou.Image = CType(resources.GetObject("Nippou.Image"), System.Drawing.Image)
        Me.Nippou.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Nippou.Name = "Nippou"
        Me.Nippou.Size = New System.Drawing.Size(44, 19)
        Me.Nippou.Text = "日　報"
        '
        'ToolStripLabel37
        '
        Me.ToolStripLabel37.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel37.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel37.Name = "ToolStripLabel37"
        Me.ToolStripLabel37.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel37.Text = " "
        '
        'ToolStripLabel31
        '
        Me.ToolStripLabel31.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel31.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel31.Name = "ToolStripLabel31"
        Me.ToolStripLabel31.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel31.Text = " "
        '
        '月報印刷
        '
        Me.月報印刷.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.月報印刷.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.月報印刷.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.月報印刷.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.月報印刷.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.月報印刷.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.月報印刷.Image = CType(resources.GetObject("月報印刷.Image"), System.Drawing.Image)
        Me.月報印刷.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.月報印刷.Name = "月報印刷"
        Me.月報印刷.Size = New System.Drawing.Size(61, 19)
        Me.月報印刷.Text = "月報印刷"
        Me.月報印刷.ToolTipText = "月報"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel3.Text = " "
        '
        '月報
        '
        Me.月報.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.月報.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.月報.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.月報.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.月報.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.月報.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.月報.Image = CType(resources.GetObject("月報.Image"), System.Drawing.Image)
        Me.月報.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.月報.Name = "月報"
        Me.月報.Size = New System.Drawing.Size(44, 19)
        Me.月報.Text = "月　報"
        Me.月報.ToolTipText = "月報"
        '
        'ToolStripLabel20
        '
        Me.ToolStripLabel20.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel20.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel20.Name = "ToolStripLabel20"
        Me.ToolStripLabel20.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel20.Text = " "
        '
        'ToolStripLabel35
        '
        Me.ToolStripLabel35.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel35.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel35.Name = "ToolStripLabel35"
        Me.ToolStripLabel35.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel35.Text = " "
        '
        '再来店率
        '
        Me.再来店率.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.再来店率.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.再来店率.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.再来店率.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.再来店率.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.再来店率.ForeColor = System.Drawing.Color.ForestGreen
        Me.再来店率.Image = CType(resources.GetObject("再来店率.Image"), System.Drawing.Image)
        Me.再来店率.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.再来店率.Name = "再来店率"
        Me.再来店率.Size = New System.Drawing.Size(61, 19)
        Me.再来店率.Text = "再来店率"
        Me.再来店率.ToolTipText = "再来店率"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.Location = New System.Drawing.Point(20, 83)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1460, 920)
        Me.PictureBox1.TabIndex = 225
        Me.PictureBox1.TabStop = False
        '
        'DGV_Goukei
        '
        Me.DGV_Goukei.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Goukei.Location = New System.Drawing.Point(0, 110)
        Me.DGV_Goukei.Name = "DGV_Goukei"
        Me.DGV_Goukei.RowTemplate.Height = 21
        Me.DGV_Goukei.Size = New System.Drawing.Size(1254, 782)
        Me.DGV_Goukei.TabIndex = 228
        Me.DGV_Goukei.Visible = False
        '
        'TimerDGV_MouceClick
        '
        Me.TimerDGV_MouceClick.Interval = 500
        '
        '会計
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(1460, 920)
        Me.Controls.Add(Me.DGV2)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.DGV_Syuusi)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Page_Max)
        Me.Controls.Add(Me.Label_Width)
        Me.Controls.Add(Me.row)
        Me.Controls.Add(Me.col)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuForPrint)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Nippou_Panel)
        Me.Controls.Add(Me.DGV_Tantou)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.DGV_Goukei)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 2)
        Me.Name = "会計"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "集計表"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Nippou_Panel.ResumeLayout(False)
        Me.Nippou_Panel.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Syuusi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Tantou, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.MenuForPrint.ResumeLayout(False)
        Me.MenuForPrint.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Goukei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
