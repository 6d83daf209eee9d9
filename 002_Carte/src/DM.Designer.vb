<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DM))
        Me.ＤＭ = New System.Windows.Forms.GroupBox()
        Me.PureViewBirth = New System.Windows.Forms.CheckBox()
        Me.SetMail = New System.Windows.Forms.Button()
        Me.P_Dialog = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.誕生日DM印刷 = New System.Windows.Forms.Button()
        Me.BirthMail = New System.Windows.Forms.Button()
        Me.DM_B_Day2 = New System.Windows.Forms.TextBox()
        Me.DM_B_Month2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DMBirth = New System.Windows.Forms.Button()
        Me.DM_B_Day1 = New System.Windows.Forms.TextBox()
        Me.DM_B_Month1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PureView = New System.Windows.Forms.CheckBox()
        Me.Send_Mail = New System.Windows.Forms.Button()
        Me.DMDay2 = New System.Windows.Forms.TextBox()
        Me.来店周期DM印刷 = New System.Windows.Forms.Button()
        Me.DMDay1 = New System.Windows.Forms.TextBox()
        Me.DMSpan2 = New System.Windows.Forms.TextBox()
        Me.DMSpan1 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DMRaiten = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.閉じる = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.日計 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.月計 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.収入支出表示 = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.Theme = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.売上表示 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.売払混在 = New System.Windows.Forms.ToolStripButton()
        Me.DM発行 = New System.Windows.Forms.CheckBox()
        Me.ＤＭ.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ＤＭ
        '
        Me.ＤＭ.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ＤＭ.Controls.Add(Me.PureViewBirth)
        Me.ＤＭ.Controls.Add(Me.SetMail)
        Me.ＤＭ.Controls.Add(Me.P_Dialog)
        Me.ＤＭ.Controls.Add(Me.Label26)
        Me.ＤＭ.Controls.Add(Me.GroupBox3)
        Me.ＤＭ.Controls.Add(Me.GroupBox2)
        Me.ＤＭ.Location = New System.Drawing.Point(159, 49)
        Me.ＤＭ.Name = "ＤＭ"
        Me.ＤＭ.Size = New System.Drawing.Size(880, 140)
        Me.ＤＭ.TabIndex = 126
        Me.ＤＭ.TabStop = False
        '
        'PureViewBirth
        '
        Me.PureViewBirth.AutoSize = True
        Me.PureViewBirth.Location = New System.Drawing.Point(522, 105)
        Me.PureViewBirth.Name = "PureViewBirth"
        Me.PureViewBirth.Size = New System.Drawing.Size(68, 16)
        Me.PureViewBirth.TabIndex = 147
        Me.PureViewBirth.Text = "プレビュー"
        Me.PureViewBirth.UseVisualStyleBackColor = True
        '
        'SetMail
        '
        Me.SetMail.Location = New System.Drawing.Point(755, 47)
        Me.SetMail.Name = "SetMail"
        Me.SetMail.Size = New System.Drawing.Size(110, 23)
        Me.SetMail.TabIndex = 139
        Me.SetMail.Text = "メールの設定"
        Me.SetMail.UseVisualStyleBackColor = True
        '
        'P_Dialog
        '
        Me.P_Dialog.Location = New System.Drawing.Point(755, 18)
        Me.P_Dialog.Name = "P_Dialog"
        Me.P_Dialog.Size = New System.Drawing.Size(110, 23)
        Me.P_Dialog.TabIndex = 40
        Me.P_Dialog.Text = "プリンタの詳細設定"
        Me.P_Dialog.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(6, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(106, 14)
        Me.Label26.TabIndex = 137
        Me.Label26.Text = "DM発行の検索条件"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.誕生日DM印刷)
        Me.GroupBox3.Controls.Add(Me.BirthMail)
        Me.GroupBox3.Controls.Add(Me.DM_B_Day2)
        Me.GroupBox3.Controls.Add(Me.DM_B_Month2)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.DMBirth)
        Me.GroupBox3.Controls.Add(Me.DM_B_Day1)
        Me.GroupBox3.Controls.Add(Me.DM_B_Month1)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 72)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(700, 56)
        Me.GroupBox3.TabIndex = 136
        Me.GroupBox3.TabStop = False
        '
        '誕生日DM印刷
        '
        Me.誕生日DM印刷.Location = New System.Drawing.Point(590, 29)
        Me.誕生日DM印刷.Name = "誕生日DM印刷"
        Me.誕生日DM印刷.Size = New System.Drawing.Size(76, 23)
        Me.誕生日DM印刷.TabIndex = 146
        Me.誕生日DM印刷.Text = "DM印刷"
        Me.誕生日DM印刷.UseVisualStyleBackColor = True
        '
        'BirthMail
        '
        Me.BirthMail.Location = New System.Drawing.Point(436, 29)
        Me.BirthMail.Name = "BirthMail"
        Me.BirthMail.Size = New System.Drawing.Size(76, 23)
        Me.BirthMail.TabIndex = 145
        Me.BirthMail.Text = "メール送信"
        Me.BirthMail.UseVisualStyleBackColor = True
        '
        'DM_B_Day2
        '
        Me.DM_B_Day2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DM_B_Day2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DM_B_Day2.Location = New System.Drawing.Point(220, 28)
        Me.DM_B_Day2.Name = "DM_B_Day2"
        Me.DM_B_Day2.Size = New System.Drawing.Size(24, 19)
        Me.DM_B_Day2.TabIndex = 9
        Me.DM_B_Day2.Text = My.MySettings.Default.DM_B_Day2
        '
        'DM_B_Month2
        '
        Me.DM_B_Month2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DM_B_Month2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DM_B_Month2.Location = New System.Drawing.Point(178, 28)
        Me.DM_B_Month2.Name = "DM_B_Month2"
        Me.DM_B_Month2.Size = New System.Drawing.Size(24, 19)
        Me.DM_B_Month2.TabIndex = 8
        Me.DM_B_Month2.Text = My.MySettings.Default.DM_B_Month2
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(246, 34)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 12)
        Me.Label20.TabIndex = 144
        Me.Label20.Text = "日までの顧客を"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(202, 34)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 143
        Me.Label21.Text = "月"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Goldenrod
        Me.Label24.Location = New System.Drawing.Point(320, 2)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(94, 14)
        Me.Label24.TabIndex = 137
        Me.Label24.Text = "誕生日による検索"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DMBirth
        '
        Me.DMBirth.Location = New System.Drawing.Point(369, 28)
        Me.DMBirth.Name = "DMBirth"
        Me.DMBirth.Size = New System.Drawing.Size(48, 23)
        Me.DMBirth.TabIndex = 10
        Me.DMBirth.Text = "表示"
        Me.DMBirth.UseVisualStyleBackColor = True
        '
        'DM_B_Day1
        '
        Me.DM_B_Day1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DM_B_Day1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DM_B_Day1.Location = New System.Drawing.Point(116, 28)
        Me.DM_B_Day1.Name = "DM_B_Day1"
        Me.DM_B_Day1.Size = New System.Drawing.Size(24, 19)
        Me.DM_B_Day1.TabIndex = 7
        Me.DM_B_Day1.Text = My.MySettings.Default.DM_B_Day1
        '
        'DM_B_Month1
        '
        Me.DM_B_Month1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DM_B_Month1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DM_B_Month1.Location = New System.Drawing.Point(74, 28)
        Me.DM_B_Month1.Name = "DM_B_Month1"
        Me.DM_B_Month1.Size = New System.Drawing.Size(24, 19)
        Me.DM_B_Month1.TabIndex = 6
        Me.DM_B_Month1.Text = My.MySettings.Default.DM_B_Month1
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(142, 34)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 12)
        Me.Label22.TabIndex = 135
        Me.Label22.Text = "日から"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(98, 34)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 134
        Me.Label23.Text = "月"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PureView)
        Me.GroupBox2.Controls.Add(Me.Send_Mail)
        Me.GroupBox2.Controls.Add(Me.DMDay2)
        Me.GroupBox2.Controls.Add(Me.来店周期DM印刷)
        Me.GroupBox2.Controls.Add(Me.DMDay1)
        Me.GroupBox2.Controls.Add(Me.DMSpan2)
        Me.GroupBox2.Controls.Add(Me.DMSpan1)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.DMRaiten)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(700, 56)
        Me.GroupBox2.TabIndex = 135
        Me.GroupBox2.TabStop = False
        '
        'PureView
        '
        Me.PureView.AutoSize = True
        Me.PureView.Location = New System.Drawing.Point(518, 34)
        Me.PureView.Name = "PureView"
        Me.PureView.Size = New System.Drawing.Size(68, 16)
        Me.PureView.TabIndex = 146
        Me.PureView.Text = "プレビュー"
        Me.PureView.UseVisualStyleBackColor = True
        '
        'Send_Mail
        '
        Me.Send_Mail.Location = New System.Drawing.Point(436, 30)
        Me.Send_Mail.Name = "Send_Mail"
        Me.Send_Mail.Size = New System.Drawing.Size(76, 23)
        Me.Send_Mail.TabIndex = 140
        Me.Send_Mail.Text = "メール送信"
        Me.Send_Mail.UseVisualStyleBackColor = True
        '
        'DMDay2
        '
        Me.DMDay2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DMDay2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DMDay2.Location = New System.Drawing.Point(215, 32)
        Me.DMDay2.Name = "DMDay2"
        Me.DMDay2.Size = New System.Drawing.Size(24, 19)
        Me.DMDay2.TabIndex = 4
        Me.DMDay2.Text = My.MySettings.Default.DMDay2
        '
        '来店周期DM印刷
        '
        Me.来店周期DM印刷.Location = New System.Drawing.Point(590, 30)
        Me.来店周期DM印刷.Name = "来店周期DM印刷"
        Me.来店周期DM印刷.Size = New System.Drawing.Size(76, 23)
        Me.来店周期DM印刷.TabIndex = 138
        Me.来店周期DM印刷.Text = "DM印刷"
        Me.来店周期DM印刷.UseVisualStyleBackColor = True
        '
        'DMDay1
        '
        Me.DMDay1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DMDay1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DMDay1.Location = New System.Drawing.Point(153, 32)
        Me.DMDay1.Name = "DMDay1"
        Me.DMDay1.Size = New System.Drawing.Size(24, 19)
        Me.DMDay1.TabIndex = 3
        Me.DMDay1.Text = My.MySettings.Default.DMDay1
        '
        'DMSpan2
        '
        Me.DMSpan2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DMSpan2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DMSpan2.Location = New System.Drawing.Point(81, 11)
        Me.DMSpan2.Name = "DMSpan2"
        Me.DMSpan2.Size = New System.Drawing.Size(24, 19)
        Me.DMSpan2.TabIndex = 2
        Me.DMSpan2.Text = My.MySettings.Default.DMSpan2
        '
        'DMSpan1
        '
        Me.DMSpan1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DMSpan1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DMSpan1.Location = New System.Drawing.Point(9, 11)
        Me.DMSpan1.Name = "DMSpan1"
        Me.DMSpan1.Size = New System.Drawing.Size(24, 19)
        Me.DMSpan1.TabIndex = 1
        Me.DMSpan1.Text = My.MySettings.Default.DMSpan1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(315, -17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(102, 12)
        Me.Label25.TabIndex = 137
        Me.Label25.Text = "ヶ月前までの期間中"
        '
        'DMRaiten
        '
        Me.DMRaiten.Location = New System.Drawing.Point(369, 30)
        Me.DMRaiten.Name = "DMRaiten"
        Me.DMRaiten.Size = New System.Drawing.Size(48, 23)
        Me.DMRaiten.TabIndex = 5
        Me.DMRaiten.Text = "表示"
        Me.DMRaiten.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Goldenrod
        Me.Label14.Location = New System.Drawing.Point(320, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 14)
        Me.Label14.TabIndex = 124
        Me.Label14.Text = "来店日による検索"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(243, 37)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(123, 12)
        Me.Label18.TabIndex = 137
        Me.Label18.Text = "日の間に来店した顧客を"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(180, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 12)
        Me.Label17.TabIndex = 136
        Me.Label17.Text = "日から"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(106, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 12)
        Me.Label16.TabIndex = 135
        Me.Label16.Text = "日前までの間で"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(34, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 12)
        Me.Label15.TabIndex = 134
        Me.Label15.Text = "日前から"
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGV.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(308, 225)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(434, 200)
        Me.DGV.TabIndex = 127
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripLabel4, Me.ToolStripLabel9, Me.閉じる, Me.ToolStripLabel8, Me.ToolStripLabel10, Me.日計, Me.ToolStripLabel5, Me.月計, Me.ToolStripLabel16, Me.ToolStripLabel15, Me.ToolStripLabel6, Me.収入支出表示, Me.Title, Me.ToolStripLabel13, Me.ToolStripLabel11, Me.ToolStripLabel2, Me.Theme, Me.ToolStripLabel12, Me.ToolStripLabel14, Me.売上表示, Me.ToolStripLabel3, Me.売払混在})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1051, 26)
        Me.MenuStrip1.TabIndex = 125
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
        Me.閉じる.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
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
        Me.日計.Visible = False
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(8, 19)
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
        Me.月計.Size = New System.Drawing.Size(35, 19)
        Me.月計.Text = "月計"
        Me.月計.Visible = False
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
        Me.収入支出表示.Visible = False
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(68, 19)
        Me.Title.Text = "　DM発行　"
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.BackgroundImage = My.Resources.Resources.ggray
        Me.ToolStripLabel13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel13.Enabled = False
        Me.ToolStripLabel13.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel13.Text = " "
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(8, 19)
        Me.ToolStripLabel11.Text = " "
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
        Me.ToolStripLabel2.Visible = False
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
        Me.売上表示.Visible = False
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(8, 19)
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
        Me.売払混在.Size = New System.Drawing.Size(97, 19)
        Me.売払混在.Text = " 売上支払混在 "
        Me.売払混在.ToolTipText = " 売上支払混在 "
        Me.売払混在.Visible = False
        '
        'DM発行
        '
        Me.DM発行.AutoSize = True
        Me.DM発行.Checked = True
        Me.DM発行.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DM発行.Location = New System.Drawing.Point(485, 203)
        Me.DM発行.Name = "DM発行"
        Me.DM発行.Size = New System.Drawing.Size(15, 14)
        Me.DM発行.TabIndex = 148
        Me.DM発行.UseVisualStyleBackColor = True
        Me.DM発行.Visible = False
        '
        'DM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(1051, 450)
        Me.Controls.Add(Me.DM発行)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.ＤＭ)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DM"
        Me.Text = "DM発行"
        Me.ＤＭ.ResumeLayout(False)
        Me.ＤＭ.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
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
    Friend WithEvents 日計 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 月計 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 収入支出表示 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Theme As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 売上表示 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 売払混在 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ＤＭ As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DM_B_Day2 As System.Windows.Forms.TextBox
    Friend WithEvents DM_B_Month2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents DMBirth As System.Windows.Forms.Button
    Friend WithEvents DM_B_Day1 As System.Windows.Forms.TextBox
    Friend WithEvents DM_B_Month1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DMDay2 As System.Windows.Forms.TextBox
    Friend WithEvents DMDay1 As System.Windows.Forms.TextBox
    Friend WithEvents DMSpan2 As System.Windows.Forms.TextBox
    Friend WithEvents DMSpan1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DMRaiten As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents 来店周期DM印刷 As System.Windows.Forms.Button
    Friend WithEvents P_Dialog As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents SetMail As System.Windows.Forms.Button
    Friend WithEvents Send_Mail As System.Windows.Forms.Button
    Friend WithEvents BirthMail As System.Windows.Forms.Button
    Friend WithEvents PureViewBirth As System.Windows.Forms.CheckBox
    Friend WithEvents PureView As System.Windows.Forms.CheckBox
    Friend WithEvents DM発行 As System.Windows.Forms.CheckBox
    Friend WithEvents 誕生日DM印刷 As System.Windows.Forms.Button
End Class
