Partial Class inpレジ
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inpレジ))
        Me.lbl項目 = New System.Windows.Forms.Label()
        Me.lbl時間 = New System.Windows.Forms.Label()
        Me.lbl金額 = New System.Windows.Forms.Label()
        Me.lbl税額 = New System.Windows.Forms.Label()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.lblアシスタント = New System.Windows.Forms.Label()
        Me.lbl番号 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.inp項目 = New System.Windows.Forms.TextBox()
        Me.inp金額 = New System.Windows.Forms.TextBox()
        Me.inpアシスタント = New System.Windows.Forms.ComboBox()
        Me.Inp担当者 = New System.Windows.Forms.ComboBox()
        Me.種別設定 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.種別Index = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.種別決定 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.税込抜 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.和差 = New System.Windows.Forms.Button()
        Me.IndexNum = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.inp主担当者 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Hiduke = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.小計 = New System.Windows.Forms.Label()
        Me.消費税 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.合計 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.釣り銭 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.inp釣り銭 = New System.Windows.Forms.TextBox()
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip()
        Me.合計設定 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.外税 = New System.Windows.Forms.RadioButton()
        Me.内税 = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.計算9 = New System.Windows.Forms.Label()
        Me.計算8 = New System.Windows.Forms.Label()
        Me.計算7 = New System.Windows.Forms.Label()
        Me.計算6 = New System.Windows.Forms.Label()
        Me.計算5 = New System.Windows.Forms.Label()
        Me.計算4 = New System.Windows.Forms.Label()
        Me.計算3 = New System.Windows.Forms.Label()
        Me.計算2 = New System.Windows.Forms.Label()
        Me.計算1 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.設定合計金額 = New System.Windows.Forms.Label()
        Me.設定消費税 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.InpNo = New System.Windows.Forms.Label()
        Me.inp消費税 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.inp商品販売番号 = New System.Windows.Forms.TextBox()
        Me.商品販売番号 = New System.Windows.Forms.Label()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TblNum = New System.Windows.Forms.TextBox()
        Me.回前 = New System.Windows.Forms.Label()
        Me.Go_Zero = New System.Windows.Forms.Button()
        Me.Rec_Num = New System.Windows.Forms.Label()
        Me.Kok_Num = New System.Windows.Forms.Label()
        Me.Label_Time = New System.Windows.Forms.Label()
        Me.増減率設定 = New System.Windows.Forms.Panel()
        Me.増減数値5 = New System.Windows.Forms.TextBox()
        Me.増減項目5 = New System.Windows.Forms.TextBox()
        Me.増減5 = New System.Windows.Forms.Button()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.増減数値4 = New System.Windows.Forms.TextBox()
        Me.増減項目4 = New System.Windows.Forms.TextBox()
        Me.増減4 = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.増減数値3 = New System.Windows.Forms.TextBox()
        Me.増減項目3 = New System.Windows.Forms.TextBox()
        Me.増減3 = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.増減数値2 = New System.Windows.Forms.TextBox()
        Me.増減項目2 = New System.Windows.Forms.TextBox()
        Me.増減2 = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.増減数値1 = New System.Windows.Forms.TextBox()
        Me.増減項目1 = New System.Windows.Forms.TextBox()
        Me.増減1 = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.プリンタ設定 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PrnPosY = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.PrnPosX = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ReziPaperSize = New System.Windows.Forms.ComboBox()
        Me.ReziPrtName = New System.Windows.Forms.ComboBox()
        Me.P_Dialog = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.prnName_Width = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Copy = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.lbl種別 = New System.Windows.Forms.Label()
        Me.Inp施術時間 = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.増減率 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.設定 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.合計金額設定 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.印字設定 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.RaitenMiraiten = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.中止 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.データクリア = New System.Windows.Forms.ToolStripButton()
        Me.Theme = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.Kok_Namae = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.印字 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.PrtOut = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripGo_Zero = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripCopy = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.lblID = New System.Windows.Forms.Label()
        Me.InpRESERVAID = New System.Windows.Forms.TextBox()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_RaitenKaisu = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Text_Raiten = New System.Windows.Forms.TextBox()
        Me.Label_Raiten = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.種別設定.SuspendLayout()
        Me.合計設定.SuspendLayout()
        Me.Panel.SuspendLayout()
        Me.増減率設定.SuspendLayout()
        Me.プリンタ設定.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel_RaitenKaisu.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl項目
        '
        Me.lbl項目.BackColor = System.Drawing.Color.Transparent
        Me.lbl項目.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl項目.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.lbl項目, "lbl項目")
        Me.lbl項目.Name = "lbl項目"
        '
        'lbl時間
        '
        Me.lbl時間.BackColor = System.Drawing.Color.Transparent
        Me.lbl時間.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl時間.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.lbl時間, "lbl時間")
        Me.lbl時間.Name = "lbl時間"
        Me.ToolTip2.SetToolTip(Me.lbl時間, resources.GetString("lbl時間.ToolTip"))
        '
        'lbl金額
        '
        Me.lbl金額.BackColor = System.Drawing.Color.Transparent
        Me.lbl金額.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl金額.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.lbl金額, "lbl金額")
        Me.lbl金額.Name = "lbl金額"
        '
        'lbl税額
        '
        Me.lbl税額.BackColor = System.Drawing.Color.Transparent
        Me.lbl税額.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl税額.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.lbl税額, "lbl税額")
        Me.lbl税額.Name = "lbl税額"
        '
        'lbl担当者
        '
        Me.lbl担当者.BackColor = System.Drawing.Color.Transparent
        Me.lbl担当者.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl担当者.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.lbl担当者, "lbl担当者")
        Me.lbl担当者.Name = "lbl担当者"
        '
        'lblアシスタント
        '
        Me.lblアシスタント.BackColor = System.Drawing.Color.Transparent
        Me.lblアシスタント.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblアシスタント.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.lblアシスタント, "lblアシスタント")
        Me.lblアシスタント.Name = "lblアシスタント"
        '
        'lbl番号
        '
        Me.lbl番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl番号.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl番号.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.lbl番号, "lbl番号")
        Me.lbl番号.Name = "lbl番号"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Name = "Label10"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Name = "Label11"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Name = "Label13"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Linen
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Name = "Label15"
        '
        'inp項目
        '
        resources.ApplyResources(Me.inp項目, "inp項目")
        Me.inp項目.Name = "inp項目"
        '
        'inp金額
        '
        resources.ApplyResources(Me.inp金額, "inp金額")
        Me.inp金額.Name = "inp金額"
        '
        'inpアシスタント
        '
        Me.inpアシスタント.FormattingEnabled = True
        resources.ApplyResources(Me.inpアシスタント, "inpアシスタント")
        Me.inpアシスタント.Name = "inpアシスタント"
        '
        'Inp担当者
        '
        Me.Inp担当者.FormattingEnabled = True
        resources.ApplyResources(Me.Inp担当者, "Inp担当者")
        Me.Inp担当者.Name = "Inp担当者"
        '
        '種別設定
        '
        Me.種別設定.BackColor = System.Drawing.Color.Transparent
        Me.種別設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別設定.Controls.Add(Me.Label19)
        Me.種別設定.Controls.Add(Me.種別Index)
        Me.種別設定.Controls.Add(Me.Label18)
        Me.種別設定.Controls.Add(Me.種別決定)
        Me.種別設定.Controls.Add(Me.Label17)
        Me.種別設定.Controls.Add(Me.税込抜)
        Me.種別設定.Controls.Add(Me.Label16)
        Me.種別設定.Controls.Add(Me.和差)
        resources.ApplyResources(Me.種別設定, "種別設定")
        Me.種別設定.Name = "種別設定"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Name = "Label19"
        '
        '種別Index
        '
        resources.ApplyResources(Me.種別Index, "種別Index")
        Me.種別Index.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別Index.ForeColor = System.Drawing.Color.Green
        Me.種別Index.Name = "種別Index"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Name = "Label18"
        '
        '種別決定
        '
        resources.ApplyResources(Me.種別決定, "種別決定")
        Me.種別決定.Name = "種別決定"
        Me.種別決定.UseVisualStyleBackColor = True
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        '税込抜
        '
        resources.ApplyResources(Me.税込抜, "税込抜")
        Me.税込抜.Name = "税込抜"
        Me.税込抜.UseVisualStyleBackColor = True
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        '和差
        '
        resources.ApplyResources(Me.和差, "和差")
        Me.和差.Name = "和差"
        Me.和差.UseVisualStyleBackColor = True
        '
        'IndexNum
        '
        resources.ApplyResources(Me.IndexNum, "IndexNum")
        Me.IndexNum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.IndexNum.Name = "IndexNum"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Name = "Label7"
        '
        'inp主担当者
        '
        Me.inp主担当者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.inp主担当者.FormattingEnabled = True
        resources.ApplyResources(Me.inp主担当者, "inp主担当者")
        Me.inp主担当者.Name = "inp主担当者"
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Hiduke
        '
        resources.ApplyResources(Me.Hiduke, "Hiduke")
        Me.Hiduke.Name = "Hiduke"
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        '小計
        '
        Me.小計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.小計.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.小計, "小計")
        Me.小計.Name = "小計"
        '
        '消費税
        '
        Me.消費税.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.消費税.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.消費税, "消費税")
        Me.消費税.Name = "消費税"
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        '合計
        '
        Me.合計.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.合計, "合計")
        Me.合計.ForeColor = System.Drawing.Color.Green
        Me.合計.Name = "合計"
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.Color.Green
        Me.Label25.Name = "Label25"
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        '釣り銭
        '
        Me.釣り銭.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.釣り銭.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.釣り銭, "釣り銭")
        Me.釣り銭.Name = "釣り銭"
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'inp釣り銭
        '
        resources.ApplyResources(Me.inp釣り銭, "inp釣り銭")
        Me.inp釣り銭.Name = "inp釣り銭"
        '
        'MenuStrip3
        '
        resources.ApplyResources(Me.MenuStrip3, "MenuStrip3")
        Me.MenuStrip3.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.MenuStrip3.Name = "MenuStrip3"
        '
        '合計設定
        '
        Me.合計設定.BackColor = System.Drawing.Color.Transparent
        Me.合計設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.合計設定.Controls.Add(Me.Label40)
        Me.合計設定.Controls.Add(Me.外税)
        Me.合計設定.Controls.Add(Me.内税)
        Me.合計設定.Controls.Add(Me.Label39)
        Me.合計設定.Controls.Add(Me.Label38)
        Me.合計設定.Controls.Add(Me.Label37)
        Me.合計設定.Controls.Add(Me.Label36)
        Me.合計設定.Controls.Add(Me.Label35)
        Me.合計設定.Controls.Add(Me.Label34)
        Me.合計設定.Controls.Add(Me.Label33)
        Me.合計設定.Controls.Add(Me.Label31)
        Me.合計設定.Controls.Add(Me.Label30)
        Me.合計設定.Controls.Add(Me.Label32)
        Me.合計設定.Controls.Add(Me.計算9)
        Me.合計設定.Controls.Add(Me.計算8)
        Me.合計設定.Controls.Add(Me.計算7)
        Me.合計設定.Controls.Add(Me.計算6)
        Me.合計設定.Controls.Add(Me.計算5)
        Me.合計設定.Controls.Add(Me.計算4)
        Me.合計設定.Controls.Add(Me.計算3)
        Me.合計設定.Controls.Add(Me.計算2)
        Me.合計設定.Controls.Add(Me.計算1)
        resources.ApplyResources(Me.合計設定, "合計設定")
        Me.合計設定.Name = "合計設定"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Name = "Label40"
        '
        '外税
        '
        resources.ApplyResources(Me.外税, "外税")
        Me.外税.Checked = True
        Me.外税.Name = "外税"
        Me.外税.TabStop = True
        Me.外税.UseVisualStyleBackColor = True
        '
        '内税
        '
        resources.ApplyResources(Me.内税, "内税")
        Me.内税.Name = "内税"
        Me.内税.TabStop = True
        Me.内税.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.ForeColor = System.Drawing.Color.Green
        Me.Label39.Name = "Label39"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.ForeColor = System.Drawing.Color.Green
        Me.Label38.Name = "Label38"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.Green
        Me.Label37.Name = "Label37"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.Green
        Me.Label36.Name = "Label36"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.Green
        Me.Label35.Name = "Label35"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.Green
        Me.Label34.Name = "Label34"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.Color.Green
        Me.Label33.Name = "Label33"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.Color.Green
        Me.Label31.Name = "Label31"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.Color.Green
        Me.Label30.Name = "Label30"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.Green
        Me.Label32.Name = "Label32"
        '
        '計算9
        '
        Me.計算9.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.計算9, "計算9")
        Me.計算9.Name = "計算9"
        '
        '計算8
        '
        Me.計算8.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.計算8, "計算8")
        Me.計算8.Name = "計算8"
        '
        '計算7
        '
        Me.計算7.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.計算7, "計算7")
        Me.計算7.Name = "計算7"
        '
        '計算6
        '
        Me.計算6.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.計算6, "計算6")
        Me.計算6.Name = "計算6"
        '
        '計算5
        '
        Me.計算5.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.計算5, "計算5")
        Me.計算5.Name = "計算5"
        '
        '計算4
        '
        Me.計算4.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.計算4, "計算4")
        Me.計算4.Name = "計算4"
        '
        '計算3
        '
        Me.計算3.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.計算3, "計算3")
        Me.計算3.Name = "計算3"
        '
        '計算2
        '
        Me.計算2.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.計算2, "計算2")
        Me.計算2.Name = "計算2"
        '
        '計算1
        '
        Me.計算1.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.計算1, "計算1")
        Me.計算1.Name = "計算1"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.ForeColor = System.Drawing.Color.Green
        Me.Label23.Name = "Label23"
        '
        '設定合計金額
        '
        resources.ApplyResources(Me.設定合計金額, "設定合計金額")
        Me.設定合計金額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.設定合計金額.Name = "設定合計金額"
        '
        '設定消費税
        '
        resources.ApplyResources(Me.設定消費税, "設定消費税")
        Me.設定消費税.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.設定消費税.Name = "設定消費税"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.ForeColor = System.Drawing.Color.Green
        Me.Label29.Name = "Label29"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'InpNo
        '
        resources.ApplyResources(Me.InpNo, "InpNo")
        Me.InpNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.InpNo.Name = "InpNo"
        '
        'inp消費税
        '
        resources.ApplyResources(Me.inp消費税, "inp消費税")
        Me.inp消費税.Name = "inp消費税"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.ForeColor = System.Drawing.Color.Green
        Me.Label41.Name = "Label41"
        '
        'inp商品販売番号
        '
        resources.ApplyResources(Me.inp商品販売番号, "inp商品販売番号")
        Me.inp商品販売番号.Name = "inp商品販売番号"
        '
        '商品販売番号
        '
        resources.ApplyResources(Me.商品販売番号, "商品販売番号")
        Me.商品販売番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.商品販売番号.Name = "商品販売番号"
        '
        'Panel
        '
        Me.Panel.Controls.Add(Me.Button2)
        Me.Panel.Controls.Add(Me.Button1)
        Me.Panel.Controls.Add(Me.TblNum)
        Me.Panel.Controls.Add(Me.回前)
        resources.ApplyResources(Me.Panel, "Panel")
        Me.Panel.Name = "Panel"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TblNum
        '
        resources.ApplyResources(Me.TblNum, "TblNum")
        Me.TblNum.Name = "TblNum"
        '
        '回前
        '
        resources.ApplyResources(Me.回前, "回前")
        Me.回前.Name = "回前"
        '
        'Go_Zero
        '
        resources.ApplyResources(Me.Go_Zero, "Go_Zero")
        Me.Go_Zero.Name = "Go_Zero"
        Me.Go_Zero.UseVisualStyleBackColor = True
        '
        'Rec_Num
        '
        resources.ApplyResources(Me.Rec_Num, "Rec_Num")
        Me.Rec_Num.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Rec_Num.Name = "Rec_Num"
        '
        'Kok_Num
        '
        resources.ApplyResources(Me.Kok_Num, "Kok_Num")
        Me.Kok_Num.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Kok_Num.Name = "Kok_Num"
        '
        'Label_Time
        '
        resources.ApplyResources(Me.Label_Time, "Label_Time")
        Me.Label_Time.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Time.Name = "Label_Time"
        '
        '増減率設定
        '
        Me.増減率設定.BackColor = System.Drawing.Color.Transparent
        Me.増減率設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.増減率設定.Controls.Add(Me.増減数値5)
        Me.増減率設定.Controls.Add(Me.増減項目5)
        Me.増減率設定.Controls.Add(Me.増減5)
        Me.増減率設定.Controls.Add(Me.Label55)
        Me.増減率設定.Controls.Add(Me.Label56)
        Me.増減率設定.Controls.Add(Me.Label57)
        Me.増減率設定.Controls.Add(Me.増減数値4)
        Me.増減率設定.Controls.Add(Me.増減項目4)
        Me.増減率設定.Controls.Add(Me.増減4)
        Me.増減率設定.Controls.Add(Me.Label52)
        Me.増減率設定.Controls.Add(Me.Label53)
        Me.増減率設定.Controls.Add(Me.Label54)
        Me.増減率設定.Controls.Add(Me.増減数値3)
        Me.増減率設定.Controls.Add(Me.増減項目3)
        Me.増減率設定.Controls.Add(Me.増減3)
        Me.増減率設定.Controls.Add(Me.Label49)
        Me.増減率設定.Controls.Add(Me.Label50)
        Me.増減率設定.Controls.Add(Me.Label51)
        Me.増減率設定.Controls.Add(Me.増減数値2)
        Me.増減率設定.Controls.Add(Me.増減項目2)
        Me.増減率設定.Controls.Add(Me.増減2)
        Me.増減率設定.Controls.Add(Me.Label43)
        Me.増減率設定.Controls.Add(Me.Label44)
        Me.増減率設定.Controls.Add(Me.Label45)
        Me.増減率設定.Controls.Add(Me.増減数値1)
        Me.増減率設定.Controls.Add(Me.増減項目1)
        Me.増減率設定.Controls.Add(Me.増減1)
        Me.増減率設定.Controls.Add(Me.Label48)
        Me.増減率設定.Controls.Add(Me.Label47)
        Me.増減率設定.Controls.Add(Me.Label46)
        Me.増減率設定.Controls.Add(Me.Label42)
        Me.増減率設定.Controls.Add(Me.Label75)
        resources.ApplyResources(Me.増減率設定, "増減率設定")
        Me.増減率設定.Name = "増減率設定"
        '
        '増減数値5
        '
        resources.ApplyResources(Me.増減数値5, "増減数値5")
        Me.増減数値5.Name = "増減数値5"
        '
        '増減項目5
        '
        resources.ApplyResources(Me.増減項目5, "増減項目5")
        Me.増減項目5.Name = "増減項目5"
        '
        '増減5
        '
        resources.ApplyResources(Me.増減5, "増減5")
        Me.増減5.Name = "増減5"
        Me.増減5.UseVisualStyleBackColor = True
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Name = "Label55"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Name = "Label56"
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        '
        '増減数値4
        '
        resources.ApplyResources(Me.増減数値4, "増減数値4")
        Me.増減数値4.Name = "増減数値4"
        '
        '増減項目4
        '
        resources.ApplyResources(Me.増減項目4, "増減項目4")
        Me.増減項目4.Name = "増減項目4"
        '
        '増減4
        '
        resources.ApplyResources(Me.増減4, "増減4")
        Me.増減4.Name = "増減4"
        Me.増減4.UseVisualStyleBackColor = True
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Name = "Label52"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Name = "Label53"
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        '増減数値3
        '
        resources.ApplyResources(Me.増減数値3, "増減数値3")
        Me.増減数値3.Name = "増減数値3"
        '
        '増減項目3
        '
        resources.ApplyResources(Me.増減項目3, "増減項目3")
        Me.増減項目3.Name = "増減項目3"
        '
        '増減3
        '
        resources.ApplyResources(Me.増減3, "増減3")
        Me.増減3.Name = "増減3"
        Me.増減3.UseVisualStyleBackColor = True
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Name = "Label49"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Name = "Label50"
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        '増減数値2
        '
        resources.ApplyResources(Me.増減数値2, "増減数値2")
        Me.増減数値2.Name = "増減数値2"
        '
        '増減項目2
        '
        resources.ApplyResources(Me.増減項目2, "増減項目2")
        Me.増減項目2.Name = "増減項目2"
        '
        '増減2
        '
        resources.ApplyResources(Me.増減2, "増減2")
        Me.増減2.Name = "増減2"
        Me.増減2.UseVisualStyleBackColor = True
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Name = "Label43"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        '増減数値1
        '
        resources.ApplyResources(Me.増減数値1, "増減数値1")
        Me.増減数値1.Name = "増減数値1"
        '
        '増減項目1
        '
        resources.ApplyResources(Me.増減項目1, "増減項目1")
        Me.増減項目1.Name = "増減項目1"
        '
        '増減1
        '
        resources.ApplyResources(Me.増減1, "増減1")
        Me.増減1.Name = "増減1"
        Me.増減1.UseVisualStyleBackColor = True
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Name = "Label48"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.BackColor = System.Drawing.Color.Ivory
        Me.Label47.ForeColor = System.Drawing.Color.Green
        Me.Label47.Name = "Label47"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Name = "Label46"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.BackColor = System.Drawing.Color.LemonChiffon
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Name = "Label42"
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.LemonChiffon
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        '
        'プリンタ設定
        '
        Me.プリンタ設定.BackColor = System.Drawing.Color.Transparent
        Me.プリンタ設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.プリンタ設定.Controls.Add(Me.GroupBox2)
        Me.プリンタ設定.Controls.Add(Me.ReziPaperSize)
        Me.プリンタ設定.Controls.Add(Me.ReziPrtName)
        Me.プリンタ設定.Controls.Add(Me.P_Dialog)
        Me.プリンタ設定.Controls.Add(Me.Label58)
        Me.プリンタ設定.Controls.Add(Me.Label59)
        Me.プリンタ設定.Controls.Add(Me.Label70)
        Me.プリンタ設定.Controls.Add(Me.Label71)
        resources.ApplyResources(Me.プリンタ設定, "プリンタ設定")
        Me.プリンタ設定.Name = "プリンタ設定"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PrnPosY)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.PrnPosX)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label61)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'PrnPosY
        '
        Me.PrnPosY.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Rezi_PosY", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.PrnPosY, "PrnPosY")
        Me.PrnPosY.Name = "PrnPosY"
        Me.PrnPosY.Text = My.MySettings.Default.Rezi_PosY
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        '
        'PrnPosX
        '
        Me.PrnPosX.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Rezi_PosX", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.PrnPosX, "PrnPosX")
        Me.PrnPosX.Name = "PrnPosX"
        Me.PrnPosX.Text = My.MySettings.Default.Rezi_PosX
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        '
        'ReziPaperSize
        '
        Me.ReziPaperSize.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Rezi_prn_size", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ReziPaperSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ReziPaperSize.FormattingEnabled = True
        resources.ApplyResources(Me.ReziPaperSize, "ReziPaperSize")
        Me.ReziPaperSize.Name = "ReziPaperSize"
        Me.ReziPaperSize.Text = My.MySettings.Default.Rezi_prn_size
        '
        'ReziPrtName
        '
        Me.ReziPrtName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Rezi_prt_Name", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ReziPrtName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ReziPrtName.FormattingEnabled = True
        resources.ApplyResources(Me.ReziPrtName, "ReziPrtName")
        Me.ReziPrtName.Name = "ReziPrtName"
        Me.ReziPrtName.Text = My.MySettings.Default.Rezi_prt_Name
        '
        'P_Dialog
        '
        resources.ApplyResources(Me.P_Dialog, "P_Dialog")
        Me.P_Dialog.Name = "P_Dialog"
        Me.P_Dialog.UseVisualStyleBackColor = True
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label70.Name = "Label70"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.BackColor = System.Drawing.Color.Ivory
        Me.Label71.ForeColor = System.Drawing.Color.Green
        Me.Label71.Name = "Label71"
        '
        'prnName_Width
        '
        resources.ApplyResources(Me.prnName_Width, "prnName_Width")
        Me.prnName_Width.Name = "prnName_Width"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Copy
        '
        resources.ApplyResources(Me.Copy, "Copy")
        Me.Copy.Name = "Copy"
        Me.Copy.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        resources.ApplyResources(Me.PrintPreviewDialog1, "PrintPreviewDialog1")
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'lbl種別
        '
        Me.lbl種別.BackColor = System.Drawing.Color.Transparent
        Me.lbl種別.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl種別.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.lbl種別, "lbl種別")
        Me.lbl種別.Name = "lbl種別"
        '
        'Inp施術時間
        '
        Me.Inp施術時間.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Inp施術時間.FormattingEnabled = True
        resources.ApplyResources(Me.Inp施術時間, "Inp施術時間")
        Me.Inp施術時間.Name = "Inp施術時間"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ggray
        resources.ApplyResources(Me.MenuStrip2, "MenuStrip2")
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel4, Me.増減率, Me.ToolStripLabel5, Me.設定, Me.ToolStripLabel16, Me.合計金額設定, Me.ToolStripLabel15, Me.印字設定, Me.ToolStripLabel3, Me.ToolStripLabel9, Me.ToolStripLabel10})
        Me.MenuStrip2.Name = "MenuStrip2"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        resources.ApplyResources(Me.ToolStripLabel4, "ToolStripLabel4")
        '
        '増減率
        '
        Me.増減率.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.増減率.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.増減率, "増減率")
        Me.増減率.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.増減率.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.増減率.Name = "増減率"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        resources.ApplyResources(Me.ToolStripLabel5, "ToolStripLabel5")
        '
        '設定
        '
        Me.設定.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.設定.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.設定, "設定")
        Me.設定.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.設定.Name = "設定"
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        resources.ApplyResources(Me.ToolStripLabel16, "ToolStripLabel16")
        '
        '合計金額設定
        '
        Me.合計金額設定.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.合計金額設定.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.合計金額設定, "合計金額設定")
        Me.合計金額設定.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.合計金額設定.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.合計金額設定.Name = "合計金額設定"
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        resources.ApplyResources(Me.ToolStripLabel15, "ToolStripLabel15")
        '
        '印字設定
        '
        Me.印字設定.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.印字設定.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.印字設定, "印字設定")
        Me.印字設定.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.印字設定.Name = "印字設定"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.ToolStripLabel3, "ToolStripLabel3")
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        '
        'ToolStripLabel9
        '
        resources.ApplyResources(Me.ToolStripLabel9, "ToolStripLabel9")
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.ToolStripLabel10, "ToolStripLabel10")
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.ggray
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel8, Me.RaitenMiraiten, Me.ToolStripLabel6, Me.保存, Me.ToolStripLabel7, Me.中止, Me.ToolStripLabel11, Me.削除, Me.ToolStripLabel1, Me.データクリア, Me.Theme, Me.ToolStripLabel14, Me.Kok_Namae, Me.ToolStripLabel2, Me.印字, Me.ToolStripLabel12, Me.PrtOut, Me.ToolStripLabel13, Me.ToolStripGo_Zero, Me.ToolStripLabel17, Me.ToolStripCopy, Me.ToolStripLabel18})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.ToolStripLabel8, "ToolStripLabel8")
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        '
        'RaitenMiraiten
        '
        Me.RaitenMiraiten.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.RaitenMiraiten.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.RaitenMiraiten, "RaitenMiraiten")
        Me.RaitenMiraiten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RaitenMiraiten.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.RaitenMiraiten.Name = "RaitenMiraiten"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        resources.ApplyResources(Me.ToolStripLabel6, "ToolStripLabel6")
        '
        '保存
        '
        Me.保存.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.保存.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.保存, "保存")
        Me.保存.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.保存.Name = "保存"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ToolStripLabel7, "ToolStripLabel7")
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        '
        '中止
        '
        Me.中止.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.中止, "中止")
        Me.中止.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.中止.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.中止.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.中止.Name = "中止"
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ToolStripLabel11, "ToolStripLabel11")
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        '
        '削除
        '
        Me.削除.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.削除.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.削除, "削除")
        Me.削除.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.削除.Name = "削除"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        '
        'データクリア
        '
        Me.データクリア.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.データクリア.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.データクリア, "データクリア")
        Me.データクリア.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.データクリア.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.データクリア.Name = "データクリア"
        '
        'Theme
        '
        resources.ApplyResources(Me.Theme, "Theme")
        Me.Theme.Name = "Theme"
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.ToolStripLabel14, "ToolStripLabel14")
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        '
        'Kok_Namae
        '
        resources.ApplyResources(Me.Kok_Namae, "Kok_Namae")
        Me.Kok_Namae.Name = "Kok_Namae"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ToolStripLabel2, "ToolStripLabel2")
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        '
        '印字
        '
        Me.印字.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.印字.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.印字, "印字")
        Me.印字.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.印字.Name = "印字"
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ToolStripLabel12, "ToolStripLabel12")
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        '
        'PrtOut
        '
        Me.PrtOut.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.PrtOut.BackColor = System.Drawing.Color.Transparent
        Me.PrtOut.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.PrtOut, "PrtOut")
        Me.PrtOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PrtOut.Name = "PrtOut"
        Me.PrtOut.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ToolStripLabel13, "ToolStripLabel13")
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        '
        'ToolStripGo_Zero
        '
        Me.ToolStripGo_Zero.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripGo_Zero.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.ToolStripGo_Zero, "ToolStripGo_Zero")
        Me.ToolStripGo_Zero.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripGo_Zero.Name = "ToolStripGo_Zero"
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ToolStripLabel17, "ToolStripLabel17")
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        '
        'ToolStripCopy
        '
        Me.ToolStripCopy.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripCopy.BackgroundImage = My.Resources.Resources.ggray_revev
        resources.ApplyResources(Me.ToolStripCopy, "ToolStripCopy")
        Me.ToolStripCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripCopy.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.ToolStripCopy.Name = "ToolStripCopy"
        '
        'ToolStripLabel18
        '
        Me.ToolStripLabel18.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ToolStripLabel18, "ToolStripLabel18")
        Me.ToolStripLabel18.Name = "ToolStripLabel18"
        '
        'lblID
        '
        Me.lblID.BackColor = System.Drawing.Color.Transparent
        Me.lblID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblID.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.lblID, "lblID")
        Me.lblID.Name = "lblID"
        Me.ToolTip2.SetToolTip(Me.lblID, resources.GetString("lblID.ToolTip"))
        '
        'InpRESERVAID
        '
        resources.ApplyResources(Me.InpRESERVAID, "InpRESERVAID")
        Me.InpRESERVAID.Name = "InpRESERVAID"
        '
        'Panel_RaitenKaisu
        '
        Me.Panel_RaitenKaisu.Controls.Add(Me.Label2)
        Me.Panel_RaitenKaisu.Controls.Add(Me.Label1)
        Me.Panel_RaitenKaisu.Controls.Add(Me.Text_Raiten)
        resources.ApplyResources(Me.Panel_RaitenKaisu, "Panel_RaitenKaisu")
        Me.Panel_RaitenKaisu.Name = "Panel_RaitenKaisu"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Text_Raiten
        '
        resources.ApplyResources(Me.Text_Raiten, "Text_Raiten")
        Me.Text_Raiten.Name = "Text_Raiten"
        '
        'Label_Raiten
        '
        resources.ApplyResources(Me.Label_Raiten, "Label_Raiten")
        Me.Label_Raiten.Name = "Label_Raiten"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'inpレジ
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.Controls.Add(Me.Panel_RaitenKaisu)
        Me.Controls.Add(Me.InpRESERVAID)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.Inp施術時間)
        Me.Controls.Add(Me.lbl種別)
        Me.Controls.Add(Me.Go_Zero)
        Me.Controls.Add(Me.Hiduke)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Copy)
        Me.Controls.Add(Me.prnName_Width)
        Me.Controls.Add(Me.プリンタ設定)
        Me.Controls.Add(Me.増減率設定)
        Me.Controls.Add(Me.Label_Time)
        Me.Controls.Add(Me.Kok_Num)
        Me.Controls.Add(Me.Rec_Num)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.商品販売番号)
        Me.Controls.Add(Me.inp商品販売番号)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.InpNo)
        Me.Controls.Add(Me.合計設定)
        Me.Controls.Add(Me.種別設定)
        Me.Controls.Add(Me.釣り銭)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.inp釣り銭)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.合計)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.消費税)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.小計)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.inp主担当者)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.MenuStrip3)
        Me.Controls.Add(Me.IndexNum)
        Me.Controls.Add(Me.Inp担当者)
        Me.Controls.Add(Me.inpアシスタント)
        Me.Controls.Add(Me.inp金額)
        Me.Controls.Add(Me.inp項目)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lbl番号)
        Me.Controls.Add(Me.lblアシスタント)
        Me.Controls.Add(Me.lbl担当者)
        Me.Controls.Add(Me.lbl税額)
        Me.Controls.Add(Me.lbl金額)
        Me.Controls.Add(Me.lbl時間)
        Me.Controls.Add(Me.lbl項目)
        Me.Controls.Add(Me.inp消費税)
        Me.Controls.Add(Me.設定消費税)
        Me.Controls.Add(Me.設定合計金額)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label29)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Rezi_PosX", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "inpレジ"
        Me.Text = My.MySettings.Default.Rezi_PosX
        Me.種別設定.ResumeLayout(False)
        Me.種別設定.PerformLayout()
        Me.合計設定.ResumeLayout(False)
        Me.合計設定.PerformLayout()
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        Me.増減率設定.ResumeLayout(False)
        Me.増減率設定.PerformLayout()
        Me.プリンタ設定.ResumeLayout(False)
        Me.プリンタ設定.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel_RaitenKaisu.ResumeLayout(False)
        Me.Panel_RaitenKaisu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
