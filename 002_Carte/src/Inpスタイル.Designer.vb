<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inpスタイル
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inpスタイル))
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.orgFrm = New System.Windows.Forms.ToolStripLabel()
        Me.orgPB = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.TMPFile = New System.Windows.Forms.Label()
        Me.toLeft = New System.Windows.Forms.Button()
        Me.toRight = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel23 = New System.Windows.Forms.ToolStripLabel()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.SAVE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel24 = New System.Windows.Forms.ToolStripLabel()
        Me.NoSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.dataform表示 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel19 = New System.Windows.Forms.ToolStripLabel()
        Me.クリア = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel21 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel20 = New System.Windows.Forms.ToolStripLabel()
        Me.READ = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel22 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel25 = New System.Windows.Forms.ToolStripLabel()
        Me.OpenFolder = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel26 = New System.Windows.Forms.ToolStripLabel()
        Me.右回転 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel27 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel28 = New System.Windows.Forms.ToolStripLabel()
        Me.左回転 = New System.Windows.Forms.ToolStripButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PB = New System.Windows.Forms.PictureBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip2.SuspendLayout()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel7.Text = " "
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(92, 22)
        Me.ToolStripLabel6.Text = "[ スタイルブック ]"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel3.Text = " "
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel1.Text = " "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel4.Text = " "
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(31, 22)
        Me.ToolStripLabel8.Text = "Form"
        Me.ToolStripLabel8.Visible = False
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(20, 22)
        Me.ToolStripLabel9.Text = "PB"
        Me.ToolStripLabel9.Visible = False
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel5.Text = " "
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripLabel2.Text = "[ 画像の登録 ]"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel10.Text = " "
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel11.Text = " "
        '
        'orgFrm
        '
        Me.orgFrm.Name = "orgFrm"
        Me.orgFrm.Size = New System.Drawing.Size(31, 22)
        Me.orgFrm.Text = "Form"
        '
        'orgPB
        '
        Me.orgPB.AutoSize = False
        Me.orgPB.Name = "orgPB"
        Me.orgPB.Size = New System.Drawing.Size(20, 22)
        Me.orgPB.Text = "PB"
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(88, 22)
        Me.ToolStripLabel12.Text = "[ 画像の登録 ]"
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel13.Text = " "
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(9, 22)
        Me.ToolStripLabel14.Text = " "
        '
        'TMPFile
        '
        Me.TMPFile.AutoSize = True
        Me.TMPFile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TMPFile.Location = New System.Drawing.Point(36, 34)
        Me.TMPFile.Name = "TMPFile"
        Me.TMPFile.Size = New System.Drawing.Size(47, 14)
        Me.TMPFile.TabIndex = 104
        Me.TMPFile.Text = "          "
        Me.TMPFile.Visible = False
        '
        'toLeft
        '
        Me.toLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.toLeft.Location = New System.Drawing.Point(0, 25)
        Me.toLeft.Name = "toLeft"
        Me.toLeft.Size = New System.Drawing.Size(5, 446)
        Me.toLeft.TabIndex = 107
        Me.toLeft.Text = "<<"
        Me.toLeft.UseVisualStyleBackColor = True
        '
        'toRight
        '
        Me.toRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.toRight.Location = New System.Drawing.Point(648, 25)
        Me.toRight.Name = "toRight"
        Me.toRight.Size = New System.Drawing.Size(5, 446)
        Me.toRight.TabIndex = 108
        Me.toRight.Text = ">>"
        Me.toRight.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(32, 93)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 88)
        Me.ListBox1.TabIndex = 109
        Me.ListBox1.Visible = False
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ggray
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel23, Me.Title, Me.ToolStripLabel16, Me.SAVE, Me.ToolStripLabel17, Me.ToolStripLabel24, Me.NoSave, Me.ToolStripLabel18, Me.dataform表示, Me.ToolStripLabel19, Me.クリア, Me.ToolStripLabel21, Me.ToolStripLabel20, Me.READ, Me.ToolStripLabel22, Me.ToolStripLabel25, Me.OpenFolder, Me.ToolStripLabel26, Me.右回転, Me.ToolStripLabel27, Me.ToolStripLabel28, Me.左回転})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(653, 25)
        Me.MenuStrip2.TabIndex = 106
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripLabel23
        '
        Me.ToolStripLabel23.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel23.Name = "ToolStripLabel23"
        Me.ToolStripLabel23.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel23.Text = " "
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(50, 18)
        Me.Title.Text = " 画　像 "
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel16.Text = " "
        '
        'SAVE
        '
        Me.SAVE.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.SAVE.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.SAVE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SAVE.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SAVE.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SAVE.Image = CType(resources.GetObject("SAVE.Image"), System.Drawing.Image)
        Me.SAVE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SAVE.Name = "SAVE"
        Me.SAVE.Size = New System.Drawing.Size(88, 18)
        Me.SAVE.Text = "保存して閉じる"
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel17.Text = " "
        '
        'ToolStripLabel24
        '
        Me.ToolStripLabel24.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel24.Name = "ToolStripLabel24"
        Me.ToolStripLabel24.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel24.Text = " "
        '
        'NoSave
        '
        Me.NoSave.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.NoSave.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.NoSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.NoSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NoSave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NoSave.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.NoSave.Image = CType(resources.GetObject("NoSave.Image"), System.Drawing.Image)
        Me.NoSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NoSave.Name = "NoSave"
        Me.NoSave.Size = New System.Drawing.Size(61, 18)
        Me.NoSave.Text = "キャンセル"
        '
        'ToolStripLabel18
        '
        Me.ToolStripLabel18.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel18.Name = "ToolStripLabel18"
        Me.ToolStripLabel18.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel18.Text = " "
        '
        'dataform表示
        '
        Me.dataform表示.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.dataform表示.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.dataform表示.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.dataform表示.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.dataform表示.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dataform表示.Image = CType(resources.GetObject("dataform表示.Image"), System.Drawing.Image)
        Me.dataform表示.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dataform表示.Name = "dataform表示"
        Me.dataform表示.Size = New System.Drawing.Size(66, 18)
        Me.dataform表示.Text = "データ表示"
        '
        'ToolStripLabel19
        '
        Me.ToolStripLabel19.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel19.Name = "ToolStripLabel19"
        Me.ToolStripLabel19.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel19.Text = " "
        '
        'クリア
        '
        Me.クリア.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.クリア.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.クリア.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.クリア.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.クリア.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.クリア.Image = CType(resources.GetObject("クリア.Image"), System.Drawing.Image)
        Me.クリア.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.クリア.Name = "クリア"
        Me.クリア.Size = New System.Drawing.Size(35, 18)
        Me.クリア.Text = "削除"
        '
        'ToolStripLabel21
        '
        Me.ToolStripLabel21.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel21.Name = "ToolStripLabel21"
        Me.ToolStripLabel21.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel21.Text = " "
        '
        'ToolStripLabel20
        '
        Me.ToolStripLabel20.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel20.Name = "ToolStripLabel20"
        Me.ToolStripLabel20.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel20.Text = " "
        '
        'READ
        '
        Me.READ.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.READ.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.READ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.READ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.READ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.READ.Image = CType(resources.GetObject("READ.Image"), System.Drawing.Image)
        Me.READ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.READ.Name = "READ"
        Me.READ.Size = New System.Drawing.Size(61, 18)
        Me.READ.Text = "画像読込"
        '
        'ToolStripLabel22
        '
        Me.ToolStripLabel22.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel22.Name = "ToolStripLabel22"
        Me.ToolStripLabel22.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel22.Text = " "
        '
        'ToolStripLabel25
        '
        Me.ToolStripLabel25.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel25.Name = "ToolStripLabel25"
        Me.ToolStripLabel25.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel25.Text = " "
        '
        'OpenFolder
        '
        Me.OpenFolder.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.OpenFolder.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.OpenFolder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OpenFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OpenFolder.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OpenFolder.Image = CType(resources.GetObject("OpenFolder.Image"), System.Drawing.Image)
        Me.OpenFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenFolder.Name = "OpenFolder"
        Me.OpenFolder.Size = New System.Drawing.Size(78, 18)
        Me.OpenFolder.Text = "フォルダを開く"
        Me.OpenFolder.Visible = False
        '
        'ToolStripLabel26
        '
        Me.ToolStripLabel26.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel26.Name = "ToolStripLabel26"
        Me.ToolStripLabel26.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel26.Text = " "
        '
        '右回転
        '
        Me.右回転.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.右回転.BackgroundImage = My.Resources.Resources.LightGrayBlue
        Me.右回転.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.右回転.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.右回転.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.右回転.Image = CType(resources.GetObject("右回転.Image"), System.Drawing.Image)
        Me.右回転.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.右回転.Name = "右回転"
        Me.右回転.Size = New System.Drawing.Size(48, 18)
        Me.右回転.Text = "右回転"
        '
        'ToolStripLabel27
        '
        Me.ToolStripLabel27.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel27.Name = "ToolStripLabel27"
        Me.ToolStripLabel27.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel27.Text = " "
        '
        'ToolStripLabel28
        '
        Me.ToolStripLabel28.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel28.Name = "ToolStripLabel28"
        Me.ToolStripLabel28.Size = New System.Drawing.Size(12, 18)
        Me.ToolStripLabel28.Text = " "
        '
        '左回転
        '
        Me.左回転.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.左回転.BackgroundImage = My.Resources.Resources.LightGrayBlue
        Me.左回転.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.左回転.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.左回転.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.左回転.Image = CType(resources.GetObject("左回転.Image"), System.Drawing.Image)
        Me.左回転.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.左回転.Name = "左回転"
        Me.左回転.Size = New System.Drawing.Size(48, 18)
        Me.左回転.Text = "左回転"
        '
        'Button2
        '
        Me.Button2.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.Button2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Maroon
        Me.Button2.Location = New System.Drawing.Point(254, 1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(66, 23)
        Me.Button2.TabIndex = 102
        Me.Button2.Text = "と　じ　る"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label6.Image = My.Resources.Resources.ggray_revev
        Me.Label6.Location = New System.Drawing.Point(5, 4)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(1)
        Me.Label6.Size = New System.Drawing.Size(99, 17)
        Me.Label6.TabIndex = 101
        Me.Label6.Text = "[ 画像の設定 ]"
        '
        'PB
        '
        Me.PB.BackgroundImage = My.Resources.Resources.blk
        Me.PB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PB.Location = New System.Drawing.Point(0, 0)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(653, 471)
        Me.PB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB.TabIndex = 0
        Me.PB.TabStop = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton1.Text = "呼出"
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
        'ToolStripButton3
        '
        Me.ToolStripButton3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton3.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton3.Text = "反映"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton5.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.Maroon
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripButton5.Text = "中止"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton4.Text = "完了"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripButton6.Text = "保存"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton7.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton7.ForeColor = System.Drawing.Color.Maroon
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripButton7.Text = "中止"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'Inpスタイル
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 471)
        Me.Controls.Add(Me.toRight)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.toLeft)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.TMPFile)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "inpスタイル"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "スタイルブック　エクスプローラーから画像ファイルをドラッグ＆ドロップで登録"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        CType(Me.PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PB As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents orgFrm As System.Windows.Forms.ToolStripLabel
    Friend WithEvents orgPB As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TMPFile As System.Windows.Forms.Label
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel16 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents NoSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel17 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel18 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SAVE As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel19 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel20 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents READ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel22 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel23 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel24 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents クリア As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel21 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents toLeft As System.Windows.Forms.Button
    Friend WithEvents toRight As System.Windows.Forms.Button
    Friend WithEvents ToolStripLabel25 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel26 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents OpenFolder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel27 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 右回転 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel28 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 左回転 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents dataform表示 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
