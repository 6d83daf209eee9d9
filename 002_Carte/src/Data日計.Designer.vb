<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Data日計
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Data日計))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.閉じる = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.印刷 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.月計 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.支払表示 = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.Theme = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.売上表示 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.売払混在 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.NikkeiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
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
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.P_Dialog = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.prnName = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.NikkeiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripLabel4, Me.ToolStripLabel9, Me.閉じる, Me.ToolStripLabel8, Me.印刷, Me.ToolStripLabel5, Me.月計, Me.ToolStripLabel16, Me.ToolStripLabel15, Me.ToolStripLabel6, Me.ToolStripLabel2, Me.支払表示, Me.Title, Me.ToolStripLabel11, Me.ToolStripLabel7, Me.Theme, Me.ToolStripLabel12, Me.ToolStripLabel13, Me.ToolStripLabel14, Me.売上表示, Me.ToolStripLabel3, Me.売払混在, Me.ToolStripLabel10})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(301, 27)
        Me.MenuStrip1.TabIndex = 124
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.ggray
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.Enabled = False
        Me.ToolStripLabel1.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel1.Text = " "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(0, 20)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel9.Text = " "
        '
        '閉じる
        '
        Me.閉じる.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.閉じる.BackColor = System.Drawing.Color.Transparent
        Me.閉じる.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.閉じる.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.閉じる.Image = My.Resources.Resources.button_green_close
        Me.閉じる.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(23, 20)
        Me.閉じる.Text = "閉じる"
        Me.閉じる.ToolTipText = "データを一つ削除します"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel8.Text = " "
        '
        '印刷
        '
        Me.印刷.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.印刷.BackgroundImage = My.Resources.Resources.ggray
        Me.印刷.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.印刷.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.印刷.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.印刷.Image = CType(resources.GetObject("印刷.Image"), System.Drawing.Image)
        Me.印刷.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.印刷.Name = "印刷"
        Me.印刷.Size = New System.Drawing.Size(35, 20)
        Me.印刷.Text = "印刷"
        Me.印刷.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.印刷.ToolTipText = "印刷します"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel5.Text = " "
        '
        '月計
        '
        Me.月計.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.月計.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.月計.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.月計.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.月計.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.月計.Image = CType(resources.GetObject("月計.Image"), System.Drawing.Image)
        Me.月計.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.月計.Name = "月計"
        Me.月計.Size = New System.Drawing.Size(35, 20)
        Me.月計.Text = "月計"
        Me.月計.Visible = False
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel16.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel16.Text = " "
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel15.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel15.Text = " "
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel6.Text = " "
        '
        '支払表示
        '
        Me.支払表示.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.支払表示.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.支払表示.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.支払表示.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.支払表示.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.支払表示.Image = CType(resources.GetObject("支払表示.Image"), System.Drawing.Image)
        Me.支払表示.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.支払表示.Name = "支払表示"
        Me.支払表示.Size = New System.Drawing.Size(94, 20)
        Me.支払表示.Text = " 支払のみ表示 "
        Me.支払表示.Visible = False
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(62, 20)
        Me.Title.Text = "　日計表　"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel2.Enabled = False
        Me.ToolStripLabel2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel2.Text = " "
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel11.Text = " "
        '
        'Theme
        '
        Me.Theme.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Theme.Name = "Theme"
        Me.Theme.Size = New System.Drawing.Size(62, 20)
        Me.Theme.Text = "　集計表　"
        Me.Theme.Visible = False
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(8, 20)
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
        Me.ToolStripLabel13.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel13.Text = " "
        Me.ToolStripLabel13.Visible = False
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel14.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(8, 20)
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
        Me.売上表示.Size = New System.Drawing.Size(94, 20)
        Me.売上表示.Text = " 売上のみ表示 "
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel3.Text = " "
        '
        '売払混在
        '
        Me.売払混在.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.売払混在.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.売払混在.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.売払混在.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.売払混在.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.売払混在.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.売払混在.Image = CType(resources.GetObject("売払混在.Image"), System.Drawing.Image)
        Me.売払混在.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.売払混在.Name = "売払混在"
        Me.売払混在.Size = New System.Drawing.Size(97, 20)
        Me.売払混在.Text = " 売上支払混在 "
        Me.売払混在.ToolTipText = " 売上支払混在 "
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel10.Text = " "
        '
        'NikkeiBindingSource
        '
        Me.NikkeiBindingSource.DataMember = "Nikkei"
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
        Me.Panel2.Location = New System.Drawing.Point(12, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(98, 82)
        Me.Panel2.TabIndex = 126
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
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'DGV
        '
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(12, 112)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.Size = New System.Drawing.Size(277, 636)
        Me.DGV.TabIndex = 166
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Ivory
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.P_Dialog)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.prnName)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(115, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(177, 82)
        Me.Panel1.TabIndex = 167
        '
        'ComboBox1
        '
        Me.ComboBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Nikkei_prn_Paper", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(41, 29)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(127, 20)
        Me.ComboBox1.TabIndex = 165
        Me.ComboBox1.Text = My.MySettings.Default.Nikkei_prn_Paper
        '
        'P_Dialog
        '
        Me.P_Dialog.Location = New System.Drawing.Point(6, 53)
        Me.P_Dialog.Name = "P_Dialog"
        Me.P_Dialog.Size = New System.Drawing.Size(163, 23)
        Me.P_Dialog.TabIndex = 164
        Me.P_Dialog.Text = "プリンタ詳細設定"
        Me.P_Dialog.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 12)
        Me.Label3.TabIndex = 163
        Me.Label3.Text = "プリンタ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prnName
        '
        Me.prnName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Nikkei_prn_Name", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.prnName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prnName.FormattingEnabled = True
        Me.prnName.Location = New System.Drawing.Point(43, 5)
        Me.prnName.Name = "prnName"
        Me.prnName.Size = New System.Drawing.Size(125, 20)
        Me.prnName.TabIndex = 162
        Me.prnName.Text = My.MySettings.Default.Nikkei_prn_Name
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 161
        Me.Label4.Text = "用紙"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.BackgroundImage = My.Resources.Resources.ggray
        Me.ToolStripLabel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel7.Enabled = False
        Me.ToolStripLabel7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(8, 20)
        Me.ToolStripLabel7.Text = " "
        '
        'Data日計
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(301, 760)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Data日計"
        Me.Text = "日計表"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.NikkeiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 閉じる As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 印刷 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 月計 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 支払表示 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Theme As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 売上表示 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 売払混在 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Sel_Month As System.Windows.Forms.Button
    Friend WithEvents TukiM As System.Windows.Forms.Button
    Friend WithEvents TukiP As System.Windows.Forms.Button
    Friend WithEvents NenM As System.Windows.Forms.Button
    Friend WithEvents NenP As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tuki As System.Windows.Forms.TextBox
    Friend WithEvents Nen As System.Windows.Forms.TextBox
    Friend WithEvents 日DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 収入DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支出DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NikkeiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents P_Dialog As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents prnName As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripLabel7 As ToolStripLabel
End Class
