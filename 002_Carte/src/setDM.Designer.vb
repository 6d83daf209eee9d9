<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setDM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setDM))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RaitenSpan = New System.Windows.Forms.Label()
        Me.Atena = New System.Windows.Forms.Label()
        Me.kitte = New System.Windows.Forms.Label()
        Me.Adrs = New System.Windows.Forms.Label()
        Me.Zip7 = New System.Windows.Forms.Label()
        Me.Zip6 = New System.Windows.Forms.Label()
        Me.Zip5 = New System.Windows.Forms.Label()
        Me.Zip4 = New System.Windows.Forms.Label()
        Me.Zip3 = New System.Windows.Forms.Label()
        Me.Zip2 = New System.Windows.Forms.Label()
        Me.Zip1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PrnMiddle = New System.Windows.Forms.RadioButton()
        Me.PrnUpper = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PrnPosY = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PrnPosX = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.M_Top = New System.Windows.Forms.TextBox()
        Me.M_Buttom = New System.Windows.Forms.TextBox()
        Me.M_Left = New System.Windows.Forms.TextBox()
        Me.M_Right = New System.Windows.Forms.TextBox()
        Me.AddNamePos = New System.Windows.Forms.VScrollBar()
        Me.PureView = New System.Windows.Forms.Button()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.prnName_Width = New System.Windows.Forms.Label()
        Me.LOAD_Flag = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RitenFont = New System.Windows.Forms.Button()
        Me.NamaeFont = New System.Windows.Forms.Button()
        Me.AddFont = New System.Windows.Forms.Button()
        Me.ZipFont = New System.Windows.Forms.Button()
        Me.Zip = New System.Windows.Forms.Label()
        Me.前回来店日 = New System.Windows.Forms.CheckBox()
        Me.プリンタ設定 = New System.Windows.Forms.Panel()
        Me.prnPaper = New System.Windows.Forms.ComboBox()
        Me.P_Dialog = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.prnName = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.種別10 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.日付10 = New System.Windows.Forms.Label()
        Me.種別9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.日付9 = New System.Windows.Forms.Label()
        Me.種別8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.日付8 = New System.Windows.Forms.Label()
        Me.種別7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.日付7 = New System.Windows.Forms.Label()
        Me.種別6 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.日付6 = New System.Windows.Forms.Label()
        Me.種別5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.日付5 = New System.Windows.Forms.Label()
        Me.種別4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.日付4 = New System.Windows.Forms.Label()
        Me.種別3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.日付3 = New System.Windows.Forms.Label()
        Me.種別2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.日付2 = New System.Windows.Forms.Label()
        Me.種別1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.日付1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TSL = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.中止 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.DMPrtOut = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.TSR = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.Kinyuu = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Syuusei = New System.Windows.Forms.ToolStripButton()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.プリンタ設定.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintDocument1
        '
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
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.RaitenSpan)
        Me.Panel1.Controls.Add(Me.Atena)
        Me.Panel1.Controls.Add(Me.kitte)
        Me.Panel1.Controls.Add(Me.Adrs)
        Me.Panel1.Controls.Add(Me.Zip7)
        Me.Panel1.Controls.Add(Me.Zip6)
        Me.Panel1.Controls.Add(Me.Zip5)
        Me.Panel1.Controls.Add(Me.Zip4)
        Me.Panel1.Controls.Add(Me.Zip3)
        Me.Panel1.Controls.Add(Me.Zip2)
        Me.Panel1.Controls.Add(Me.Zip1)
        Me.Panel1.Location = New System.Drawing.Point(686, 159)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(302, 271)
        Me.Panel1.TabIndex = 0
        '
        'RaitenSpan
        '
        Me.RaitenSpan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RaitenSpan.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RaitenSpan.Location = New System.Drawing.Point(82, 143)
        Me.RaitenSpan.Name = "RaitenSpan"
        Me.RaitenSpan.Size = New System.Drawing.Size(203, 10)
        Me.RaitenSpan.TabIndex = 20
        Me.RaitenSpan.Text = "前回のご来店日は　****年**月**日でした"
        Me.RaitenSpan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Atena
        '
        Me.Atena.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Atena.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Atena.Location = New System.Drawing.Point(83, 108)
        Me.Atena.Name = "Atena"
        Me.Atena.Size = New System.Drawing.Size(203, 35)
        Me.Atena.TabIndex = 19
        Me.Atena.Text = "様"
        Me.Atena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'kitte
        '
        Me.kitte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.kitte.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.kitte.Location = New System.Drawing.Point(9, 9)
        Me.kitte.Name = "kitte"
        Me.kitte.Size = New System.Drawing.Size(67, 72)
        Me.kitte.TabIndex = 18
        '
        'Adrs
        '
        Me.Adrs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Adrs.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Adrs.Location = New System.Drawing.Point(82, 50)
        Me.Adrs.Name = "Adrs"
        Me.Adrs.Size = New System.Drawing.Size(204, 58)
        Me.Adrs.TabIndex = 17
        Me.Adrs.Text = "○○県○○市○○"
        Me.Adrs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Zip7
        '
        Me.Zip7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zip7.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Zip7.Location = New System.Drawing.Point(266, 9)
        Me.Zip7.Name = "Zip7"
        Me.Zip7.Size = New System.Drawing.Size(20, 23)
        Me.Zip7.TabIndex = 16
        '
        'Zip6
        '
        Me.Zip6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zip6.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Zip6.Location = New System.Drawing.Point(242, 9)
        Me.Zip6.Name = "Zip6"
        Me.Zip6.Size = New System.Drawing.Size(20, 23)
        Me.Zip6.TabIndex = 15
        '
        'Zip5
        '
        Me.Zip5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zip5.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Zip5.Location = New System.Drawing.Point(219, 9)
        Me.Zip5.Name = "Zip5"
        Me.Zip5.Size = New System.Drawing.Size(20, 23)
        Me.Zip5.TabIndex = 14
        '
        'Zip4
        '
        Me.Zip4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zip4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Zip4.Location = New System.Drawing.Point(196, 9)
        Me.Zip4.Name = "Zip4"
        Me.Zip4.Size = New System.Drawing.Size(20, 23)
        Me.Zip4.TabIndex = 13
        '
        'Zip3
        '
        Me.Zip3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zip3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Zip3.Location = New System.Drawing.Point(168, 9)
        Me.Zip3.Name = "Zip3"
        Me.Zip3.Size = New System.Drawing.Size(22, 27)
        Me.Zip3.TabIndex = 12
        '
        'Zip2
        '
        Me.Zip2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zip2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Zip2.Location = New System.Drawing.Point(144, 9)
        Me.Zip2.Name = "Zip2"
        Me.Zip2.Size = New System.Drawing.Size(22, 27)
        Me.Zip2.TabIndex = 11
        '
        'Zip1
        '
        Me.Zip1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zip1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Zip1.Location = New System.Drawing.Point(119, 9)
        Me.Zip1.Name = "Zip1"
        Me.Zip1.Size = New System.Drawing.Size(22, 27)
        Me.Zip1.TabIndex = 10
        Me.Zip1.Text = "7"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Navy
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(468, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "印刷位置イメージ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PrnMiddle)
        Me.GroupBox1.Controls.Add(Me.PrnUpper)
        Me.GroupBox1.Location = New System.Drawing.Point(686, 49)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(167, 76)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "印刷位置パターン"
        '
        'PrnMiddle
        '
        Me.PrnMiddle.AutoSize = True
        Me.PrnMiddle.Location = New System.Drawing.Point(47, 44)
        Me.PrnMiddle.Name = "PrnMiddle"
        Me.PrnMiddle.Size = New System.Drawing.Size(71, 16)
        Me.PrnMiddle.TabIndex = 6
        Me.PrnMiddle.Text = "中央印刷"
        Me.PrnMiddle.UseVisualStyleBackColor = True
        '
        'PrnUpper
        '
        Me.PrnUpper.AutoSize = True
        Me.PrnUpper.Checked = True
        Me.PrnUpper.Location = New System.Drawing.Point(47, 25)
        Me.PrnUpper.Name = "PrnUpper"
        Me.PrnUpper.Size = New System.Drawing.Size(71, 16)
        Me.PrnUpper.TabIndex = 5
        Me.PrnUpper.TabStop = True
        Me.PrnUpper.Text = "上部印刷"
        Me.PrnUpper.UseVisualStyleBackColor = True
        Me.PrnUpper.UseWaitCursor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.PrnPosY)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.PrnPosX)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Location = New System.Drawing.Point(39, 320)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(91, 76)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "印刷位置調整"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(53, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 12)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "mm"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrnPosY
        '
        Me.PrnPosY.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DM_PosY", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PrnPosY.Location = New System.Drawing.Point(34, 21)
        Me.PrnPosY.Name = "PrnPosY"
        Me.PrnPosY.Size = New System.Drawing.Size(20, 19)
        Me.PrnPosY.TabIndex = 17
        Me.PrnPosY.Text = My.MySettings.Default.DM_PosY
        Me.PrnPosY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.PrnPosY, "プリンタの余白などで位置がずれます。必ず最初に設定をお願い致します。")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "上下"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(53, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 12)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "mm"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrnPosX
        '
        Me.PrnPosX.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DM_PosX", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PrnPosX.Location = New System.Drawing.Point(34, 46)
        Me.PrnPosX.Name = "PrnPosX"
        Me.PrnPosX.Size = New System.Drawing.Size(20, 19)
        Me.PrnPosX.TabIndex = 14
        Me.PrnPosX.Text = My.MySettings.Default.DM_PosX
        Me.PrnPosX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.PrnPosX, "プリンタの余白などで位置がずれます。必ず最初に設定をお願い致します。")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "左右"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'M_Top
        '
        Me.M_Top.Location = New System.Drawing.Point(25, 20)
        Me.M_Top.Name = "M_Top"
        Me.M_Top.Size = New System.Drawing.Size(34, 19)
        Me.M_Top.TabIndex = 17
        Me.M_Top.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.M_Top, "プリンタの余白などで位置がずれます。必ず最初に設定をお願い致します。")
        '
        'M_Buttom
        '
        Me.M_Buttom.Location = New System.Drawing.Point(25, 92)
        Me.M_Buttom.Name = "M_Buttom"
        Me.M_Buttom.Size = New System.Drawing.Size(34, 19)
        Me.M_Buttom.TabIndex = 14
        Me.M_Buttom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.M_Buttom, "プリンタの余白などで位置がずれます。必ず最初に設定をお願い致します。")
        '
        'M_Left
        '
        Me.M_Left.Location = New System.Drawing.Point(25, 44)
        Me.M_Left.Name = "M_Left"
        Me.M_Left.Size = New System.Drawing.Size(34, 19)
        Me.M_Left.TabIndex = 20
        Me.M_Left.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.M_Left, "プリンタの余白などで位置がずれます。必ず最初に設定をお願い致します。")
        '
        'M_Right
        '
        Me.M_Right.Location = New System.Drawing.Point(25, 68)
        Me.M_Right.Name = "M_Right"
        Me.M_Right.Size = New System.Drawing.Size(34, 19)
        Me.M_Right.TabIndex = 23
        Me.M_Right.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.M_Right, "プリンタの余白などで位置がずれます。必ず最初に設定をお願い致します。")
        '
        'AddNamePos
        '
        Me.AddNamePos.Location = New System.Drawing.Point(389, 137)
        Me.AddNamePos.Minimum = 20
        Me.AddNamePos.Name = "AddNamePos"
        Me.AddNamePos.Size = New System.Drawing.Size(17, 310)
        Me.AddNamePos.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.AddNamePos, "住所と名前の印刷位置を設定します。")
        Me.AddNamePos.Value = 20
        '
        'PureView
        '
        Me.PureView.Location = New System.Drawing.Point(469, 445)
        Me.PureView.Name = "PureView"
        Me.PureView.Size = New System.Drawing.Size(384, 25)
        Me.PureView.TabIndex = 15
        Me.PureView.Text = "このDMを印刷"
        Me.PureView.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.M_Right)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.M_Left)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.M_Top)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.M_Buttom)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Location = New System.Drawing.Point(39, 402)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(91, 126)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "マージン調整"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 71)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "右"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(60, 47)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(23, 12)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "mm"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 47)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(17, 12)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "左"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(60, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(23, 12)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "mm"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "上"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(60, 95)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 12)
        Me.Label19.TabIndex = 15
        Me.Label19.Text = "mm"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 95)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 12)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "下"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(60, 71)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 12)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "mm"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(69, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 72)
        Me.Label2.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label3.Location = New System.Drawing.Point(183, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 12)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "郵　　便　　は　　が　　き"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prnName_Width
        '
        Me.prnName_Width.AutoSize = True
        Me.prnName_Width.Location = New System.Drawing.Point(729, 18)
        Me.prnName_Width.Name = "prnName_Width"
        Me.prnName_Width.Size = New System.Drawing.Size(220, 12)
        Me.prnName_Width.TabIndex = 31
        Me.prnName_Width.Text = "プリンタ名の長さでコンボボックスの長さを変える"
        Me.prnName_Width.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.prnName_Width.Visible = False
        '
        'LOAD_Flag
        '
        Me.LOAD_Flag.AutoSize = True
        Me.LOAD_Flag.Checked = True
        Me.LOAD_Flag.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LOAD_Flag.Location = New System.Drawing.Point(869, 75)
        Me.LOAD_Flag.Name = "LOAD_Flag"
        Me.LOAD_Flag.Size = New System.Drawing.Size(80, 16)
        Me.LOAD_Flag.TabIndex = 32
        Me.LOAD_Flag.Text = "LOAD_Flag"
        Me.LOAD_Flag.UseVisualStyleBackColor = True
        Me.LOAD_Flag.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RitenFont)
        Me.GroupBox4.Controls.Add(Me.NamaeFont)
        Me.GroupBox4.Controls.Add(Me.AddFont)
        Me.GroupBox4.Controls.Add(Me.ZipFont)
        Me.GroupBox4.Location = New System.Drawing.Point(39, 160)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(91, 154)
        Me.GroupBox4.TabIndex = 33
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "フォントの設定"
        '
        'RitenFont
        '
        Me.RitenFont.Location = New System.Drawing.Point(8, 120)
        Me.RitenFont.Name = "RitenFont"
        Me.RitenFont.Size = New System.Drawing.Size(75, 23)
        Me.RitenFont.TabIndex = 9
        Me.RitenFont.Text = "前回来店日"
        Me.RitenFont.UseVisualStyleBackColor = True
        '
        'NamaeFont
        '
        Me.NamaeFont.Location = New System.Drawing.Point(8, 74)
        Me.NamaeFont.Name = "NamaeFont"
        Me.NamaeFont.Size = New System.Drawing.Size(75, 23)
        Me.NamaeFont.TabIndex = 8
        Me.NamaeFont.Text = "名　前"
        Me.NamaeFont.UseVisualStyleBackColor = True
        '
        'AddFont
        '
        Me.AddFont.Location = New System.Drawing.Point(8, 45)
        Me.AddFont.Name = "AddFont"
        Me.AddFont.Size = New System.Drawing.Size(75, 23)
        Me.AddFont.TabIndex = 7
        Me.AddFont.Text = "住　所"
        Me.AddFont.UseVisualStyleBackColor = True
        '
        'ZipFont
        '
        Me.ZipFont.Location = New System.Drawing.Point(8, 17)
        Me.ZipFont.Name = "ZipFont"
        Me.ZipFont.Size = New System.Drawing.Size(75, 23)
        Me.ZipFont.TabIndex = 6
        Me.ZipFont.Text = "郵便番号"
        Me.ZipFont.UseVisualStyleBackColor = True
        '
        'Zip
        '
        Me.Zip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Zip.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Zip.Location = New System.Drawing.Point(807, 128)
        Me.Zip.Name = "Zip"
        Me.Zip.Size = New System.Drawing.Size(167, 27)
        Me.Zip.TabIndex = 38
        Me.Zip.Text = "7"
        Me.Zip.Visible = False
        '
        '前回来店日
        '
        Me.前回来店日.AutoSize = True
        Me.前回来店日.Location = New System.Drawing.Point(42, 263)
        Me.前回来店日.Name = "前回来店日"
        Me.前回来店日.Size = New System.Drawing.Size(84, 16)
        Me.前回来店日.TabIndex = 40
        Me.前回来店日.Text = "前回来店日"
        Me.前回来店日.UseVisualStyleBackColor = True
        '
        'プリンタ設定
        '
        Me.プリンタ設定.BackColor = System.Drawing.Color.Ivory
        Me.プリンタ設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.プリンタ設定.Controls.Add(Me.prnPaper)
        Me.プリンタ設定.Controls.Add(Me.P_Dialog)
        Me.プリンタ設定.Controls.Add(Me.Label58)
        Me.プリンタ設定.Controls.Add(Me.prnName)
        Me.プリンタ設定.Controls.Add(Me.Label59)
        Me.プリンタ設定.Location = New System.Drawing.Point(35, 536)
        Me.プリンタ設定.Name = "プリンタ設定"
        Me.プリンタ設定.Size = New System.Drawing.Size(384, 86)
        Me.プリンタ設定.TabIndex = 164
        '
        'prnPaper
        '
        Me.prnPaper.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DM_prn_Paper", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.prnPaper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prnPaper.FormattingEnabled = True
        Me.prnPaper.Location = New System.Drawing.Point(43, 33)
        Me.prnPaper.Name = "prnPaper"
        Me.prnPaper.Size = New System.Drawing.Size(326, 20)
        Me.prnPaper.TabIndex = 165
        Me.prnPaper.Text = My.MySettings.Default.DM_prn_Paper
        '
        'P_Dialog
        '
        Me.P_Dialog.Location = New System.Drawing.Point(41, 58)
        Me.P_Dialog.Name = "P_Dialog"
        Me.P_Dialog.Size = New System.Drawing.Size(328, 23)
        Me.P_Dialog.TabIndex = 164
        Me.P_Dialog.Text = "プリンタ詳細設定"
        Me.P_Dialog.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(3, 10)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(38, 12)
        Me.Label58.TabIndex = 163
        Me.Label58.Text = "プリンタ"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prnName
        '
        Me.prnName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "DM_prn_Name", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.prnName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prnName.FormattingEnabled = True
        Me.prnName.Location = New System.Drawing.Point(43, 7)
        Me.prnName.Name = "prnName"
        Me.prnName.Size = New System.Drawing.Size(326, 20)
        Me.prnName.TabIndex = 162
        Me.prnName.Text = My.MySettings.Default.DM_prn_Name
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(6, 38)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 12)
        Me.Label59.TabIndex = 161
        Me.Label59.Text = "用紙"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(35, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(384, 496)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.種別10)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.日付10)
        Me.GroupBox5.Controls.Add(Me.種別9)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.日付9)
        Me.GroupBox5.Controls.Add(Me.種別8)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.日付8)
        Me.GroupBox5.Controls.Add(Me.種別7)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.日付7)
        Me.GroupBox5.Controls.Add(Me.種別6)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.日付6)
        Me.GroupBox5.Controls.Add(Me.種別5)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.日付5)
        Me.GroupBox5.Controls.Add(Me.種別4)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.日付4)
        Me.GroupBox5.Controls.Add(Me.種別3)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.日付3)
        Me.GroupBox5.Controls.Add(Me.種別2)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.日付2)
        Me.GroupBox5.Controls.Add(Me.種別1)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.日付1)
        Me.GroupBox5.Location = New System.Drawing.Point(471, 41)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(240, 217)
        Me.GroupBox5.TabIndex = 195
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "履　歴"
        '
        '種別10
        '
        Me.種別10.BackColor = System.Drawing.Color.FloralWhite
        Me.種別10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別10.ForeColor = System.Drawing.Color.Black
        Me.種別10.Location = New System.Drawing.Point(99, 186)
        Me.種別10.Name = "種別10"
        Me.種別10.Size = New System.Drawing.Size(135, 19)
        Me.種別10.TabIndex = 224
        Me.種別10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FloralWhite
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label28.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label28.Location = New System.Drawing.Point(12, 186)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 19)
        Me.Label28.TabIndex = 223
        Me.Label28.Text = "10"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付10
        '
        Me.日付10.BackColor = System.Drawing.Color.FloralWhite
        Me.日付10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付10.ForeColor = System.Drawing.Color.Black
        Me.日付10.Location = New System.Drawing.Point(32, 186)
        Me.日付10.Name = "日付10"
        Me.日付10.Size = New System.Drawing.Size(67, 19)
        Me.日付10.TabIndex = 222
        Me.日付10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別9
        '
        Me.種別9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別9.ForeColor = System.Drawing.Color.Black
        Me.種別9.Location = New System.Drawing.Point(99, 167)
        Me.種別9.Name = "種別9"
        Me.種別9.Size = New System.Drawing.Size(135, 19)
        Me.種別9.TabIndex = 221
        Me.種別9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FloralWhite
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label25.Location = New System.Drawing.Point(12, 167)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 19)
        Me.Label25.TabIndex = 220
        Me.Label25.Text = "9"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付9
        '
        Me.日付9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付9.ForeColor = System.Drawing.Color.Black
        Me.日付9.Location = New System.Drawing.Point(32, 167)
        Me.日付9.Name = "日付9"
        Me.日付9.Size = New System.Drawing.Size(67, 19)
        Me.日付9.TabIndex = 219
        Me.日付9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別8
        '
        Me.種別8.BackColor = System.Drawing.Color.FloralWhite
        Me.種別8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別8.ForeColor = System.Drawing.Color.Black
        Me.種別8.Location = New System.Drawing.Point(99, 148)
        Me.種別8.Name = "種別8"
        Me.種別8.Size = New System.Drawing.Size(135, 19)
        Me.種別8.TabIndex = 218
        Me.種別8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(12, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 19)
        Me.Label4.TabIndex = 217
        Me.Label4.Text = "8"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付8
        '
        Me.日付8.BackColor = System.Drawing.Color.FloralWhite
        Me.日付8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付8.ForeColor = System.Drawing.Color.Black
        Me.日付8.Location = New System.Drawing.Point(32, 148)
        Me.日付8.Name = "日付8"
        Me.日付8.Size = New System.Drawing.Size(67, 19)
        Me.日付8.TabIndex = 216
        Me.日付8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別7
        '
        Me.種別7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別7.ForeColor = System.Drawing.Color.Black
        Me.種別7.Location = New System.Drawing.Point(99, 129)
        Me.種別7.Name = "種別7"
        Me.種別7.Size = New System.Drawing.Size(135, 19)
        Me.種別7.TabIndex = 215
        Me.種別7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FloralWhite
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(12, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 19)
        Me.Label5.TabIndex = 214
        Me.Label5.Text = "7"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付7
        '
        Me.日付7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付7.ForeColor = System.Drawing.Color.Black
        Me.日付7.Location = New System.Drawing.Point(32, 129)
        Me.日付7.Name = "日付7"
        Me.日付7.Size = New System.Drawing.Size(67, 19)
        Me.日付7.TabIndex = 213
        Me.日付7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別6
        '
        Me.種別6.BackColor = System.Drawing.Color.FloralWhite
        Me.種別6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別6.ForeColor = System.Drawing.Color.Black
        Me.種別6.Location = New System.Drawing.Point(99, 110)
        Me.種別6.Name = "種別6"
        Me.種別6.Size = New System.Drawing.Size(135, 19)
        Me.種別6.TabIndex = 212
        Me.種別6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(12, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 19)
        Me.Label6.TabIndex = 211
        Me.Label6.Text = "6"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付6
        '
        Me.日付6.BackColor = System.Drawing.Color.FloralWhite
        Me.日付6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付6.ForeColor = System.Drawing.Color.Black
        Me.日付6.Location = New System.Drawing.Point(32, 110)
        Me.日付6.Name = "日付6"
        Me.日付6.Size = New System.Drawing.Size(67, 19)
        Me.日付6.TabIndex = 210
        Me.日付6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別5
        '
        Me.種別5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別5.ForeColor = System.Drawing.Color.Black
        Me.種別5.Location = New System.Drawing.Point(99, 91)
        Me.種別5.Name = "種別5"
        Me.種別5.Size = New System.Drawing.Size(135, 19)
        Me.種別5.TabIndex = 209
        Me.種別5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FloralWhite
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(12, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 19)
        Me.Label7.TabIndex = 208
        Me.Label7.Text = "5"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付5
        '
        Me.日付5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付5.ForeColor = System.Drawing.Color.Black
        Me.日付5.Location = New System.Drawing.Point(32, 91)
        Me.日付5.Name = "日付5"
        Me.日付5.Size = New System.Drawing.Size(67, 19)
        Me.日付5.TabIndex = 207
        Me.日付5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別4
        '
        Me.種別4.BackColor = System.Drawing.Color.FloralWhite
        Me.種別4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別4.ForeColor = System.Drawing.Color.Black
        Me.種別4.Location = New System.Drawing.Point(99, 72)
        Me.種別4.Name = "種別4"
        Me.種別4.Size = New System.Drawing.Size(135, 19)
        Me.種別4.TabIndex = 206
        Me.種別4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FloralWhite
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(12, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 19)
        Me.Label9.TabIndex = 205
        Me.Label9.Text = "4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付4
        '
        Me.日付4.BackColor = System.Drawing.Color.FloralWhite
        Me.日付4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付4.ForeColor = System.Drawing.Color.Black
        Me.日付4.Location = New System.Drawing.Point(32, 72)
        Me.日付4.Name = "日付4"
        Me.日付4.Size = New System.Drawing.Size(67, 19)
        Me.日付4.TabIndex = 204
        Me.日付4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別3
        '
        Me.種別3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別3.ForeColor = System.Drawing.Color.Black
        Me.種別3.Location = New System.Drawing.Point(99, 53)
        Me.種別3.Name = "種別3"
        Me.種別3.Size = New System.Drawing.Size(135, 19)
        Me.種別3.TabIndex = 203
        Me.種別3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FloralWhite
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(12, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 19)
        Me.Label8.TabIndex = 202
        Me.Label8.Text = "3"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付3
        '
        Me.日付3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付3.ForeColor = System.Drawing.Color.Black
        Me.日付3.Location = New System.Drawing.Point(32, 53)
        Me.日付3.Name = "日付3"
        Me.日付3.Size = New System.Drawing.Size(67, 19)
        Me.日付3.TabIndex = 201
        Me.日付3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別2
        '
        Me.種別2.BackColor = System.Drawing.Color.FloralWhite
        Me.種別2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別2.ForeColor = System.Drawing.Color.Black
        Me.種別2.Location = New System.Drawing.Point(99, 34)
        Me.種別2.Name = "種別2"
        Me.種別2.Size = New System.Drawing.Size(135, 19)
        Me.種別2.TabIndex = 200
        Me.種別2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FloralWhite
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(12, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 19)
        Me.Label10.TabIndex = 199
        Me.Label10.Text = "2"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付2
        '
        Me.日付2.BackColor = System.Drawing.Color.FloralWhite
        Me.日付2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付2.ForeColor = System.Drawing.Color.Black
        Me.日付2.Location = New System.Drawing.Point(32, 34)
        Me.日付2.Name = "日付2"
        Me.日付2.Size = New System.Drawing.Size(67, 19)
        Me.日付2.TabIndex = 198
        Me.日付2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別1
        '
        Me.種別1.BackColor = System.Drawing.Color.Ivory
        Me.種別1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別1.ForeColor = System.Drawing.Color.Black
        Me.種別1.Location = New System.Drawing.Point(99, 15)
        Me.種別1.Name = "種別1"
        Me.種別1.Size = New System.Drawing.Size(135, 19)
        Me.種別1.TabIndex = 197
        Me.種別1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FloralWhite
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(12, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 19)
        Me.Label11.TabIndex = 196
        Me.Label11.Text = "1"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付1
        '
        Me.日付1.BackColor = System.Drawing.Color.Ivory
        Me.日付1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付1.ForeColor = System.Drawing.Color.Black
        Me.日付1.Location = New System.Drawing.Point(32, 15)
        Me.日付1.Name = "日付1"
        Me.日付1.Size = New System.Drawing.Size(67, 19)
        Me.日付1.TabIndex = 195
        Me.日付1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.pgray
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSL, Me.ToolStripLabel9, Me.中止, Me.ToolStripLabel10, Me.DMPrtOut, Me.Title, Me.TSR, Me.ToolStripLabel6, Me.Kinyuu, Me.ToolStripLabel1, Me.Syuusei})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(460, 24)
        Me.MenuStrip1.TabIndex = 196
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TSL
        '
        Me.TSL.BackgroundImage = My.Resources.Resources.ggray_revev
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
        Me.中止.Text = "終了"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel10.Text = " "
        '
        'DMPrtOut
        '
        Me.DMPrtOut.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.DMPrtOut.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.DMPrtOut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DMPrtOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DMPrtOut.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DMPrtOut.Image = CType(resources.GetObject("DMPrtOut.Image"), System.Drawing.Image)
        Me.DMPrtOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DMPrtOut.Name = "DMPrtOut"
        Me.DMPrtOut.Size = New System.Drawing.Size(44, 17)
        Me.DMPrtOut.Text = "印　刷"
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(93, 17)
        Me.Title.Text = " DM設定/印刷 "
        '
        'TSR
        '
        Me.TSR.BackgroundImage = My.Resources.Resources.ggray_revev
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
        Me.Kinyuu.Visible = False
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
        Me.Syuusei.Visible = False
        '
        'setDM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(460, 645)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.プリンタ設定)
        Me.Controls.Add(Me.前回来店日)
        Me.Controls.Add(Me.Zip)
        Me.Controls.Add(Me.AddNamePos)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.prnName_Width)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.PureView)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LOAD_Flag)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "setDM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "はがき印刷設定"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.プリンタ設定.ResumeLayout(False)
        Me.プリンタ設定.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Atena As Label
    Friend WithEvents kitte As Label
    Friend WithEvents Adrs As Label
    Friend WithEvents Zip7 As Label
    Friend WithEvents Zip6 As Label
    Friend WithEvents Zip5 As Label
    Friend WithEvents Zip4 As Label
    Friend WithEvents Zip3 As Label
    Friend WithEvents Zip2 As Label
    Friend WithEvents Zip1 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents PrnMiddle As RadioButton
    Friend WithEvents PrnUpper As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents PrnPosY As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents PrnPosX As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PureView As Button
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label23 As Label
    Friend WithEvents M_Right As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents M_Left As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents M_Top As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents M_Buttom As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents prnName_Width As Label
    Friend WithEvents LOAD_Flag As CheckBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents NamaeFont As Button
    Friend WithEvents AddFont As Button
    Friend WithEvents ZipFont As Button
    Friend WithEvents AddNamePos As VScrollBar
    Friend WithEvents Zip As Label
    Friend WithEvents 前回来店日 As CheckBox
    Friend WithEvents RitenFont As Button
    Friend WithEvents RaitenSpan As Label
    Friend WithEvents プリンタ設定 As Panel
    Friend WithEvents P_Dialog As Button
    Friend WithEvents Label58 As Label
    Friend WithEvents prnName As ComboBox
    Friend WithEvents Label59 As Label
    Friend WithEvents prnPaper As ComboBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents 種別10 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents 日付10 As Label
    Friend WithEvents 種別9 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents 日付9 As Label
    Friend WithEvents 種別8 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents 日付8 As Label
    Friend WithEvents 種別7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents 日付7 As Label
    Friend WithEvents 種別6 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents 日付6 As Label
    Friend WithEvents 種別5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents 日付5 As Label
    Friend WithEvents 種別4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents 日付4 As Label
    Friend WithEvents 種別3 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents 日付3 As Label
    Friend WithEvents 種別2 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents 日付2 As Label
    Friend WithEvents 種別1 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents 日付1 As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents TSL As ToolStripLabel
    Friend WithEvents ToolStripLabel9 As ToolStripLabel
    Friend WithEvents ToolStripLabel10 As ToolStripLabel
    Friend WithEvents DMPrtOut As ToolStripButton
    Friend WithEvents Title As ToolStripLabel
    Friend WithEvents TSR As ToolStripLabel
    Friend WithEvents ToolStripLabel6 As ToolStripLabel
    Friend WithEvents Kinyuu As ToolStripButton
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents Syuusei As ToolStripButton
    Friend WithEvents 中止 As ToolStripButton
End Class
