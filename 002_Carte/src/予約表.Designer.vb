Partial Class 予約表
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.Settei = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.進行状況 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.閉じる = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.定休 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.削除 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.修正 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.WB表示 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.レゼルバ = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel13 = New System.Windows.Forms.ToolStripLabel()
        Me.サロンボード = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel16 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel17 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel18 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel19 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel20 = New System.Windows.Forms.ToolStripLabel()
        Me.Calendar = New System.Windows.Forms.MonthCalendar()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.LblYoubi = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PageM = New System.Windows.Forms.Button()
        Me.Page = New System.Windows.Forms.TextBox()
        Me.PageP = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Open = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CloseTime = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Span = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ChgTimeTable = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Youbi1 = New System.Windows.Forms.Label()
        Me.OpenZi1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.OpenFun1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CloseZi1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CloseFun1 = New System.Windows.Forms.TextBox()
        Me.SaisyuuUketukeZi1 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.SaisyuuUketukeFun1 = New System.Windows.Forms.TextBox()
        Me.Span1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Youbi2 = New System.Windows.Forms.Label()
        Me.OpenZi2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.OpenFun2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CloseZi2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CloseFun2 = New System.Windows.Forms.TextBox()
        Me.SaisyuuUketukeZi2 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.SaisyuuUketukeFun2 = New System.Windows.Forms.TextBox()
        Me.Span2 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Youbi3 = New System.Windows.Forms.Label()
        Me.OpenZi3 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.OpenFun3 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CloseZi3 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CloseFun3 = New System.Windows.Forms.TextBox()
        Me.SaisyuuUketukeZi3 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.SaisyuuUketukeFun3 = New System.Windows.Forms.TextBox()
        Me.Span3 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Youbi4 = New System.Windows.Forms.Label()
        Me.OpenZi4 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.OpenFun4 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CloseZi4 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CloseFun4 = New System.Windows.Forms.TextBox()
        Me.SaisyuuUketukeZi4 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.SaisyuuUketukeFun4 = New System.Windows.Forms.TextBox()
        Me.Span4 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Youbi5 = New System.Windows.Forms.Label()
        Me.OpenZi5 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.OpenFun5 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CloseZi5 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CloseFun5 = New System.Windows.Forms.TextBox()
        Me.SaisyuuUketukeZi5 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.SaisyuuUketukeFun5 = New System.Windows.Forms.TextBox()
        Me.Span5 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Youbi6 = New System.Windows.Forms.Label()
        Me.OpenZi6 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.OpenFun6 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CloseZi6 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CloseFun6 = New System.Windows.Forms.TextBox()
        Me.SaisyuuUketukeZi6 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.SaisyuuUketukeFun6 = New System.Windows.Forms.TextBox()
        Me.Span6 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.Youbi7 = New System.Windows.Forms.Label()
        Me.OpenZi7 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.OpenFun7 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CloseZi7 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CloseFun7 = New System.Windows.Forms.TextBox()
        Me.SaisyuuUketukeZi7 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.SaisyuuUketukeFun7 = New System.Windows.Forms.TextBox()
        Me.Span7 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RirekiPanel = New System.Windows.Forms.Panel()
        Me.YoyakuTitle = New System.Windows.Forms.Label()
        Me.Y_NichiziTitle = New System.Windows.Forms.Label()
        Me.Y_NamaeTitle = New System.Windows.Forms.Label()
        Me.Y_OrderTitle = New System.Windows.Forms.Label()
        Me.日付1 = New System.Windows.Forms.Label()
        Me.名前1 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.オーダー1 = New System.Windows.Forms.Label()
        Me.日付2 = New System.Windows.Forms.Label()
        Me.名前2 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.オーダー2 = New System.Windows.Forms.Label()
        Me.日付3 = New System.Windows.Forms.Label()
        Me.名前3 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.オーダー3 = New System.Windows.Forms.Label()
        Me.日付4 = New System.Windows.Forms.Label()
        Me.名前4 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.オーダー4 = New System.Windows.Forms.Label()
        Me.日付5 = New System.Windows.Forms.Label()
        Me.名前5 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.オーダー5 = New System.Windows.Forms.Label()
        Me.日付6 = New System.Windows.Forms.Label()
        Me.名前6 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.オーダー6 = New System.Windows.Forms.Label()
        Me.日付7 = New System.Windows.Forms.Label()
        Me.名前7 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.オーダー7 = New System.Windows.Forms.Label()
        Me.日付8 = New System.Windows.Forms.Label()
        Me.名前8 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.オーダー8 = New System.Windows.Forms.Label()
        Me.日付9 = New System.Windows.Forms.Label()
        Me.名前9 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.オーダー9 = New System.Windows.Forms.Label()
        Me.日付10 = New System.Windows.Forms.Label()
        Me.名前10 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.オーダー10 = New System.Windows.Forms.Label()
        Me.日付11 = New System.Windows.Forms.Label()
        Me.名前11 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.オーダー11 = New System.Windows.Forms.Label()
        Me.日付12 = New System.Windows.Forms.Label()
        Me.名前12 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.オーダー12 = New System.Windows.Forms.Label()
        Me.日付13 = New System.Windows.Forms.Label()
        Me.名前13 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.オーダー13 = New System.Windows.Forms.Label()
        Me.日付14 = New System.Windows.Forms.Label()
        Me.名前14 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.オーダー14 = New System.Windows.Forms.Label()
        Me.日付15 = New System.Windows.Forms.Label()
        Me.名前15 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.オーダー15 = New System.Windows.Forms.Label()
        Me.日付16 = New System.Windows.Forms.Label()
        Me.名前16 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.オーダー16 = New System.Windows.Forms.Label()
        Me.日付17 = New System.Windows.Forms.Label()
        Me.名前17 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.オーダー17 = New System.Windows.Forms.Label()
        Me.日付18 = New System.Windows.Forms.Label()
        Me.名前18 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.オーダー18 = New System.Windows.Forms.Label()
        Me.日付19 = New System.Windows.Forms.Label()
        Me.名前19 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.オーダー19 = New System.Windows.Forms.Label()
        Me.日付20 = New System.Windows.Forms.Label()
        Me.名前20 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.オーダー20 = New System.Windows.Forms.Label()
        Me.日付21 = New System.Windows.Forms.Label()
        Me.名前21 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.オーダー21 = New System.Windows.Forms.Label()
        Me.日付22 = New System.Windows.Forms.Label()
        Me.名前22 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.オーダー22 = New System.Windows.Forms.Label()
        Me.日付23 = New System.Windows.Forms.Label()
        Me.名前23 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.オーダー23 = New System.Windows.Forms.Label()
        Me.日付24 = New System.Windows.Forms.Label()
        Me.名前24 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.オーダー24 = New System.Windows.Forms.Label()
        Me.日付25 = New System.Windows.Forms.Label()
        Me.名前25 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.オーダー25 = New System.Windows.Forms.Label()
        Me.日付26 = New System.Windows.Forms.Label()
        Me.名前26 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.オーダー26 = New System.Windows.Forms.Label()
        Me.日付27 = New System.Windows.Forms.Label()
        Me.名前27 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.オーダー27 = New System.Windows.Forms.Label()
        Me.日付28 = New System.Windows.Forms.Label()
        Me.名前28 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.オーダー28 = New System.Windows.Forms.Label()
        Me.日付29 = New System.Windows.Forms.Label()
        Me.名前29 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.オーダー29 = New System.Windows.Forms.Label()
        Me.日付30 = New System.Windows.Forms.Label()
        Me.名前30 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.オーダー30 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.ＨＰＢ店舗ＩＤ = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.RESERVA_ID = New System.Windows.Forms.TextBox()
        Me.EDISON_ID = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.RES_ID = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.RES_Pass = New System.Windows.Forms.TextBox()
        Me.BtnRESPass = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.SBID = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.SBPass = New System.Windows.Forms.TextBox()
        Me.btnSBpass = New System.Windows.Forms.Button()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.EdisonID = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.EdisonPass = New System.Windows.Forms.TextBox()
        Me.BtnEDISON = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.SMTP = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.YoyakuPort = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.YoyakuID = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.PassWord = New System.Windows.Forms.TextBox()
        Me.DelMail = New System.Windows.Forms.CheckBox()
        Me.YoyakuMail_Chk = New System.Windows.Forms.Button()
        Me.Order = New System.Windows.Forms.ComboBox()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Label_width = New System.Windows.Forms.Label()
        Me.DGV_ROW = New System.Windows.Forms.Label()
        Me.DGV_COL = New System.Windows.Forms.Label()
        Me.DGVROW = New System.Windows.Forms.Label()
        Me.DGVCOL = New System.Windows.Forms.Label()
        Me.row = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.kana = New System.Windows.Forms.Label()
        Me.hiduke = New System.Windows.Forms.Label()
        Me.startTime = New System.Windows.Forms.Label()
        Me.OrderID = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.YoyakuMailTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TimWeb = New System.Windows.Forms.Timer(Me.components)
        Me.TimeCheck = New System.Windows.Forms.Timer(Me.components)
        Me.TimOrderTextChg = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDGV_MouceClick = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.RirekiPanel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.Title, Me.ToolStripLabel2, Me.ToolStripLabel3, Me.Settei, Me.ToolStripLabel4, Me.進行状況, Me.ToolStripLabel5, Me.ToolStripLabel6, Me.閉じる, Me.ToolStripLabel7, Me.定休, Me.ToolStripLabel8, Me.削除, Me.ToolStripLabel9, Me.ToolStripLabel10, Me.修正, Me.ToolStripLabel11, Me.WB表示, Me.ToolStripLabel12, Me.レゼルバ, Me.ToolStripLabel13, Me.サロンボード, Me.ToolStripLabel14, Me.ToolStripLabel15, Me.ToolStripLabel16, Me.ToolStripLabel17, Me.ToolStripLabel18, Me.ToolStripLabel19, Me.ToolStripLabel20})
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = Global.Carte.My.Resources.Resources.ggray
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1439, 26)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel1.Enabled = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel1.Text = " "
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(80, 22)
        Me.Title.Text = "　予約表　"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel2.Enabled = False
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel2.Text = " "
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel3.Text = " "
        '
        'Settei
        '
        Me.Settei.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.Settei.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Settei.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Settei.Name = "Settei"
        Me.Settei.Size = New System.Drawing.Size(70, 22)
        Me.Settei.Text = "　設　定　"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel4.Text = " "
        '
        '進行状況
        '
        Me.進行状況.BackgroundImage = Global.Carte.My.Resources.Resources.rvgray
        Me.進行状況.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.進行状況.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.進行状況.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.進行状況.Name = "進行状況"
        Me.進行状況.Size = New System.Drawing.Size(110, 22)
        Me.進行状況.Text = " 処理中 "
        Me.進行状況.Visible = False
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel5.Text = " "
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel6.Text = " "
        '
        '閉じる
        '
        Me.閉じる.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.閉じる.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.閉じる.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.閉じる.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(60, 22)
        Me.閉じる.Text = "閉じる"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel7.Text = " "
        '
        '定休
        '
        Me.定休.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.定休.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.定休.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.定休.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.定休.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.定休.Name = "定休"
        Me.定休.Size = New System.Drawing.Size(60, 22)
        Me.定休.Text = "稼動日"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel8.Text = " "
        '
        '削除
        '
        Me.削除.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.削除.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.削除.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.削除.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.削除.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.削除.Name = "削除"
        Me.削除.Size = New System.Drawing.Size(90, 22)
        Me.削除.Text = "予約の削除"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel9.Text = " "
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel10.Text = " "
        '
        '修正
        '
        Me.修正.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.修正.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.修正.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.修正.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.修正.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.修正.Name = "修正"
        Me.修正.Size = New System.Drawing.Size(50, 22)
        Me.修正.Text = "修正"
        Me.修正.Visible = False
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel11.Text = " "
        '
        'WB表示
        '
        Me.WB表示.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.WB表示.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.WB表示.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WB表示.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.WB表示.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WB表示.Name = "WB表示"
        Me.WB表示.Size = New System.Drawing.Size(100, 22)
        Me.WB表示.Text = " ブラウザ表示 "
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel12.Text = " "
        '
        'レゼルバ
        '
        Me.レゼルバ.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.レゼルバ.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.レゼルバ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.レゼルバ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.レゼルバ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.レゼルバ.Name = "レゼルバ"
        Me.レゼルバ.Size = New System.Drawing.Size(80, 22)
        Me.レゼルバ.Text = " RESERVA "
        '
        'ToolStripLabel13
        '
        Me.ToolStripLabel13.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel13.Name = "ToolStripLabel13"
        Me.ToolStripLabel13.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel13.Text = " "
        '
        'サロンボード
        '
        Me.サロンボード.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.サロンボード.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.サロンボード.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.サロンボード.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.サロンボード.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.サロンボード.Name = "サロンボード"
        Me.サロンボード.Size = New System.Drawing.Size(100, 22)
        Me.サロンボード.Text = " SALON BOARD "
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel14.Text = " "
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel15.Text = " "
        '
        'ToolStripLabel16
        '
        Me.ToolStripLabel16.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel16.Name = "ToolStripLabel16"
        Me.ToolStripLabel16.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel16.Text = " "
        '
        'ToolStripLabel17
        '
        Me.ToolStripLabel17.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel17.Name = "ToolStripLabel17"
        Me.ToolStripLabel17.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel17.Text = " "
        '
        'ToolStripLabel18
        '
        Me.ToolStripLabel18.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel18.Name = "ToolStripLabel18"
        Me.ToolStripLabel18.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel18.Text = " "
        '
        'ToolStripLabel19
        '
        Me.ToolStripLabel19.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel19.Name = "ToolStripLabel19"
        Me.ToolStripLabel19.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel19.Text = " "
        '
        'ToolStripLabel20
        '
        Me.ToolStripLabel20.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel20.Name = "ToolStripLabel20"
        Me.ToolStripLabel20.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel20.Text = " "
        '
        'Calendar
        '
        Me.Calendar.Location = New System.Drawing.Point(8, 32)
        Me.Calendar.MaxSelectionCount = 1
        Me.Calendar.Name = "Calendar"
        Me.Calendar.TabIndex = 1
        '
        'LblDate
        '
        Me.LblDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate.Font = New System.Drawing.Font("MS UI Gothic", 14!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDate.Location = New System.Drawing.Point(244, 34)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(176, 28)
        Me.LblDate.TabIndex = 2
        Me.LblDate.Text = ""
        Me.LblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblYoubi
        '
        Me.LblYoubi.Font = New System.Drawing.Font("MS UI Gothic", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblYoubi.Location = New System.Drawing.Point(244, 66)
        Me.LblYoubi.Name = "LblYoubi"
        Me.LblYoubi.Size = New System.Drawing.Size(176, 24)
        Me.LblYoubi.TabIndex = 3
        Me.LblYoubi.Text = ""
        Me.LblYoubi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.PageM)
        Me.Panel4.Controls.Add(Me.Page)
        Me.Panel4.Controls.Add(Me.PageP)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Location = New System.Drawing.Point(244, 156)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(176, 32)
        Me.Panel4.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ページ"
        '
        'PageM
        '
        Me.PageM.Location = New System.Drawing.Point(44, 4)
        Me.PageM.Name = "PageM"
        Me.PageM.Size = New System.Drawing.Size(24, 24)
        Me.PageM.TabIndex = 1
        Me.PageM.Text = "－"
        Me.PageM.UseVisualStyleBackColor = True
        '
        'Page
        '
        Me.Page.Location = New System.Drawing.Point(70, 6)
        Me.Page.Name = "Page"
        Me.Page.Size = New System.Drawing.Size(30, 19)
        Me.Page.TabIndex = 2
        Me.Page.Text = "1"
        Me.Page.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PageP
        '
        Me.PageP.Location = New System.Drawing.Point(102, 4)
        Me.PageP.Name = "PageP"
        Me.PageP.Size = New System.Drawing.Size(24, 24)
        Me.PageP.TabIndex = 3
        Me.PageP.Text = "＋"
        Me.PageP.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(132, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 12)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "page"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Open)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CloseTime)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Span)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.ChgTimeTable)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(412, 90)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "タイムテーブルの作成/修正"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "予約受付開始時間"
        '
        'Open
        '
        Me.Open.Location = New System.Drawing.Point(116, 18)
        Me.Open.Name = "Open"
        Me.Open.Size = New System.Drawing.Size(36, 19)
        Me.Open.TabIndex = 1
        Me.Open.Text = "9"
        Me.Open.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(156, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "時"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "予約受付終了時間"
        '
        'CloseTime
        '
        Me.CloseTime.Location = New System.Drawing.Point(116, 41)
        Me.CloseTime.Name = "CloseTime"
        Me.CloseTime.Size = New System.Drawing.Size(36, 19)
        Me.CloseTime.TabIndex = 4
        Me.CloseTime.Text = "17"
        Me.CloseTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(156, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "時"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "予約単位時間"
        '
        'Span
        '
        Me.Span.Location = New System.Drawing.Point(116, 64)
        Me.Span.Name = "Span"
        Me.Span.Size = New System.Drawing.Size(36, 19)
        Me.Span.TabIndex = 7
        Me.Span.Text = "60"
        Me.Span.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(156, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "分"
        '
        'ChgTimeTable
        '
        Me.ChgTimeTable.Location = New System.Drawing.Point(262, 54)
        Me.ChgTimeTable.Name = "ChgTimeTable"
        Me.ChgTimeTable.Size = New System.Drawing.Size(140, 26)
        Me.ChgTimeTable.TabIndex = 9
        Me.ChgTimeTable.Text = "時間割の変更"
        Me.ChgTimeTable.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.Youbi1)
        Me.GroupBox2.Controls.Add(Me.OpenZi1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.OpenFun1)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.CloseZi1)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.CloseFun1)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeZi1)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeFun1)
        Me.GroupBox2.Controls.Add(Me.Span1)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.Youbi2)
        Me.GroupBox2.Controls.Add(Me.OpenZi2)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.OpenFun2)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.CloseZi2)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.CloseFun2)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeZi2)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeFun2)
        Me.GroupBox2.Controls.Add(Me.Span2)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.Youbi3)
        Me.GroupBox2.Controls.Add(Me.OpenZi3)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.OpenFun3)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.CloseZi3)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.CloseFun3)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeZi3)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeFun3)
        Me.GroupBox2.Controls.Add(Me.Span3)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.Youbi4)
        Me.GroupBox2.Controls.Add(Me.OpenZi4)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.OpenFun4)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.CloseZi4)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.CloseFun4)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeZi4)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeFun4)
        Me.GroupBox2.Controls.Add(Me.Span4)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.Youbi5)
        Me.GroupBox2.Controls.Add(Me.OpenZi5)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.OpenFun5)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.CloseZi5)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.CloseFun5)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeZi5)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeFun5)
        Me.GroupBox2.Controls.Add(Me.Span5)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.Youbi6)
        Me.GroupBox2.Controls.Add(Me.OpenZi6)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.OpenFun6)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.CloseZi6)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.CloseFun6)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeZi6)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeFun6)
        Me.GroupBox2.Controls.Add(Me.Span6)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.Youbi7)
        Me.GroupBox2.Controls.Add(Me.OpenZi7)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.OpenFun7)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.CloseZi7)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.CloseFun7)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeZi7)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.SaisyuuUketukeFun7)
        Me.GroupBox2.Controls.Add(Me.Span7)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 294)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(412, 238)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "曜日別営業時間設定"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(6, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(24, 12)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "定休"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(56, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(24, 12)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "曜日"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(116, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(48, 12)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "始業時間"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(196, 18)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(48, 12)
        Me.Label45.TabIndex = 3
        Me.Label45.Text = "終業時間"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(270, 18)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(48, 12)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "最終受付"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(342, 18)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(24, 12)
        Me.Label47.TabIndex = 5
        Me.Label47.Text = "間隔"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 39)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 6
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Youbi1
        '
        Me.Youbi1.Location = New System.Drawing.Point(30, 39)
        Me.Youbi1.Name = "Youbi1"
        Me.Youbi1.Size = New System.Drawing.Size(84, 16)
        Me.Youbi1.TabIndex = 7
        Me.Youbi1.Text = "　　　日曜日"
        '
        'OpenZi1
        '
        Me.OpenZi1.Location = New System.Drawing.Point(116, 36)
        Me.OpenZi1.Name = "OpenZi1"
        Me.OpenZi1.Size = New System.Drawing.Size(26, 19)
        Me.OpenZi1.TabIndex = 8
        Me.OpenZi1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(142, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 12)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "："
        '
        'OpenFun1
        '
        Me.OpenFun1.Location = New System.Drawing.Point(154, 36)
        Me.OpenFun1.Name = "OpenFun1"
        Me.OpenFun1.Size = New System.Drawing.Size(26, 19)
        Me.OpenFun1.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(180, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 12)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "～"
        '
        'CloseZi1
        '
        Me.CloseZi1.Location = New System.Drawing.Point(196, 36)
        Me.CloseZi1.Name = "CloseZi1"
        Me.CloseZi1.Size = New System.Drawing.Size(26, 19)
        Me.CloseZi1.TabIndex = 12
        Me.CloseZi1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(222, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(12, 12)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "："
        '
        'CloseFun1
        '
        Me.CloseFun1.Location = New System.Drawing.Point(234, 36)
        Me.CloseFun1.Name = "CloseFun1"
        Me.CloseFun1.Size = New System.Drawing.Size(26, 19)
        Me.CloseFun1.TabIndex = 14
        '
        'SaisyuuUketukeZi1
        '
        Me.SaisyuuUketukeZi1.Location = New System.Drawing.Point(270, 36)
        Me.SaisyuuUketukeZi1.Name = "SaisyuuUketukeZi1"
        Me.SaisyuuUketukeZi1.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeZi1.TabIndex = 15
        Me.SaisyuuUketukeZi1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(296, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(12, 12)
        Me.Label37.TabIndex = 16
        Me.Label37.Text = "："
        '
        'SaisyuuUketukeFun1
        '
        Me.SaisyuuUketukeFun1.Location = New System.Drawing.Point(308, 36)
        Me.SaisyuuUketukeFun1.Name = "SaisyuuUketukeFun1"
        Me.SaisyuuUketukeFun1.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeFun1.TabIndex = 17
        '
        'Span1
        '
        Me.Span1.Location = New System.Drawing.Point(342, 36)
        Me.Span1.Name = "Span1"
        Me.Span1.Size = New System.Drawing.Size(30, 19)
        Me.Span1.TabIndex = 18
        Me.Span1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(374, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(12, 12)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "分"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(12, 63)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 20
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Youbi2
        '
        Me.Youbi2.Location = New System.Drawing.Point(30, 63)
        Me.Youbi2.Name = "Youbi2"
        Me.Youbi2.Size = New System.Drawing.Size(84, 16)
        Me.Youbi2.TabIndex = 21
        Me.Youbi2.Text = "　　　月曜日"
        '
        'OpenZi2
        '
        Me.OpenZi2.Location = New System.Drawing.Point(116, 60)
        Me.OpenZi2.Name = "OpenZi2"
        Me.OpenZi2.Size = New System.Drawing.Size(26, 19)
        Me.OpenZi2.TabIndex = 22
        Me.OpenZi2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(142, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(12, 12)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "："
        '
        'OpenFun2
        '
        Me.OpenFun2.Location = New System.Drawing.Point(154, 60)
        Me.OpenFun2.Name = "OpenFun2"
        Me.OpenFun2.Size = New System.Drawing.Size(26, 19)
        Me.OpenFun2.TabIndex = 24
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(180, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(12, 12)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "～"
        '
        'CloseZi2
        '
        Me.CloseZi2.Location = New System.Drawing.Point(196, 60)
        Me.CloseZi2.Name = "CloseZi2"
        Me.CloseZi2.Size = New System.Drawing.Size(26, 19)
        Me.CloseZi2.TabIndex = 26
        Me.CloseZi2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(222, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(12, 12)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "："
        '
        'CloseFun2
        '
        Me.CloseFun2.Location = New System.Drawing.Point(234, 60)
        Me.CloseFun2.Name = "CloseFun2"
        Me.CloseFun2.Size = New System.Drawing.Size(26, 19)
        Me.CloseFun2.TabIndex = 28
        '
        'SaisyuuUketukeZi2
        '
        Me.SaisyuuUketukeZi2.Location = New System.Drawing.Point(270, 60)
        Me.SaisyuuUketukeZi2.Name = "SaisyuuUketukeZi2"
        Me.SaisyuuUketukeZi2.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeZi2.TabIndex = 29
        Me.SaisyuuUketukeZi2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(296, 64)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(12, 12)
        Me.Label36.TabIndex = 30
        Me.Label36.Text = "："
        '
        'SaisyuuUketukeFun2
        '
        Me.SaisyuuUketukeFun2.Location = New System.Drawing.Point(308, 60)
        Me.SaisyuuUketukeFun2.Name = "SaisyuuUketukeFun2"
        Me.SaisyuuUketukeFun2.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeFun2.TabIndex = 31
        '
        'Span2
        '
        Me.Span2.Location = New System.Drawing.Point(342, 60)
        Me.Span2.Name = "Span2"
        Me.Span2.Size = New System.Drawing.Size(30, 19)
        Me.Span2.TabIndex = 32
        Me.Span2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(374, 64)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(12, 12)
        Me.Label38.TabIndex = 33
        Me.Label38.Text = "分"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(12, 87)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 34
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Youbi3
        '
        Me.Youbi3.Location = New System.Drawing.Point(30, 87)
        Me.Youbi3.Name = "Youbi3"
        Me.Youbi3.Size = New System.Drawing.Size(84, 16)
        Me.Youbi3.TabIndex = 35
        Me.Youbi3.Text = "　　　火曜日"
        '
        'OpenZi3
        '
        Me.OpenZi3.Location = New System.Drawing.Point(116, 84)
        Me.OpenZi3.Name = "OpenZi3"
        Me.OpenZi3.Size = New System.Drawing.Size(26, 19)
        Me.OpenZi3.TabIndex = 36
        Me.OpenZi3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(142, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(12, 12)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "："
        '
        'OpenFun3
        '
        Me.OpenFun3.Location = New System.Drawing.Point(154, 84)
        Me.OpenFun3.Name = "OpenFun3"
        Me.OpenFun3.Size = New System.Drawing.Size(26, 19)
        Me.OpenFun3.TabIndex = 38
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(180, 88)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(12, 12)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "～"
        '
        'CloseZi3
        '
        Me.CloseZi3.Location = New System.Drawing.Point(196, 84)
        Me.CloseZi3.Name = "CloseZi3"
        Me.CloseZi3.Size = New System.Drawing.Size(26, 19)
        Me.CloseZi3.TabIndex = 40
        Me.CloseZi3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(222, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(12, 12)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "："
        '
        'CloseFun3
        '
        Me.CloseFun3.Location = New System.Drawing.Point(234, 84)
        Me.CloseFun3.Name = "CloseFun3"
        Me.CloseFun3.Size = New System.Drawing.Size(26, 19)
        Me.CloseFun3.TabIndex = 42
        '
        'SaisyuuUketukeZi3
        '
        Me.SaisyuuUketukeZi3.Location = New System.Drawing.Point(270, 84)
        Me.SaisyuuUketukeZi3.Name = "SaisyuuUketukeZi3"
        Me.SaisyuuUketukeZi3.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeZi3.TabIndex = 43
        Me.SaisyuuUketukeZi3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(296, 88)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(12, 12)
        Me.Label35.TabIndex = 44
        Me.Label35.Text = "："
        '
        'SaisyuuUketukeFun3
        '
        Me.SaisyuuUketukeFun3.Location = New System.Drawing.Point(308, 84)
        Me.SaisyuuUketukeFun3.Name = "SaisyuuUketukeFun3"
        Me.SaisyuuUketukeFun3.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeFun3.TabIndex = 45
        '
        'Span3
        '
        Me.Span3.Location = New System.Drawing.Point(342, 84)
        Me.Span3.Name = "Span3"
        Me.Span3.Size = New System.Drawing.Size(30, 19)
        Me.Span3.TabIndex = 46
        Me.Span3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(374, 88)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(12, 12)
        Me.Label39.TabIndex = 47
        Me.Label39.Text = "分"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(12, 111)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 48
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Youbi4
        '
        Me.Youbi4.Location = New System.Drawing.Point(30, 111)
        Me.Youbi4.Name = "Youbi4"
        Me.Youbi4.Size = New System.Drawing.Size(84, 16)
        Me.Youbi4.TabIndex = 49
        Me.Youbi4.Text = "　　　水曜日"
        '
        'OpenZi4
        '
        Me.OpenZi4.Location = New System.Drawing.Point(116, 108)
        Me.OpenZi4.Name = "OpenZi4"
        Me.OpenZi4.Size = New System.Drawing.Size(26, 19)
        Me.OpenZi4.TabIndex = 50
        Me.OpenZi4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(142, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(12, 12)
        Me.Label19.TabIndex = 51
        Me.Label19.Text = "："
        '
        'OpenFun4
        '
        Me.OpenFun4.Location = New System.Drawing.Point(154, 108)
        Me.OpenFun4.Name = "OpenFun4"
        Me.OpenFun4.Size = New System.Drawing.Size(26, 19)
        Me.OpenFun4.TabIndex = 52
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(180, 112)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(12, 12)
        Me.Label21.TabIndex = 53
        Me.Label21.Text = "～"
        '
        'CloseZi4
        '
        Me.CloseZi4.Location = New System.Drawing.Point(196, 108)
        Me.CloseZi4.Name = "CloseZi4"
        Me.CloseZi4.Size = New System.Drawing.Size(26, 19)
        Me.CloseZi4.TabIndex = 54
        Me.CloseZi4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(222, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(12, 12)
        Me.Label20.TabIndex = 55
        Me.Label20.Text = "："
        '
        'CloseFun4
        '
        Me.CloseFun4.Location = New System.Drawing.Point(234, 108)
        Me.CloseFun4.Name = "CloseFun4"
        Me.CloseFun4.Size = New System.Drawing.Size(26, 19)
        Me.CloseFun4.TabIndex = 56
        '
        'SaisyuuUketukeZi4
        '
        Me.SaisyuuUketukeZi4.Location = New System.Drawing.Point(270, 108)
        Me.SaisyuuUketukeZi4.Name = "SaisyuuUketukeZi4"
        Me.SaisyuuUketukeZi4.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeZi4.TabIndex = 57
        Me.SaisyuuUketukeZi4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(296, 112)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(12, 12)
        Me.Label34.TabIndex = 58
        Me.Label34.Text = "："
        '
        'SaisyuuUketukeFun4
        '
        Me.SaisyuuUketukeFun4.Location = New System.Drawing.Point(308, 108)
        Me.SaisyuuUketukeFun4.Name = "SaisyuuUketukeFun4"
        Me.SaisyuuUketukeFun4.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeFun4.TabIndex = 59
        '
        'Span4
        '
        Me.Span4.Location = New System.Drawing.Point(342, 108)
        Me.Span4.Name = "Span4"
        Me.Span4.Size = New System.Drawing.Size(30, 19)
        Me.Span4.TabIndex = 60
        Me.Span4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(374, 112)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(12, 12)
        Me.Label40.TabIndex = 61
        Me.Label40.Text = "分"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(12, 135)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox5.TabIndex = 62
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Youbi5
        '
        Me.Youbi5.Location = New System.Drawing.Point(30, 135)
        Me.Youbi5.Name = "Youbi5"
        Me.Youbi5.Size = New System.Drawing.Size(84, 16)
        Me.Youbi5.TabIndex = 63
        Me.Youbi5.Text = "　　　木曜日"
        '
        'OpenZi5
        '
        Me.OpenZi5.Location = New System.Drawing.Point(116, 132)
        Me.OpenZi5.Name = "OpenZi5"
        Me.OpenZi5.Size = New System.Drawing.Size(26, 19)
        Me.OpenZi5.TabIndex = 64
        Me.OpenZi5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(142, 136)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(12, 12)
        Me.Label22.TabIndex = 65
        Me.Label22.Text = "："
        '
        'OpenFun5
        '
        Me.OpenFun5.Location = New System.Drawing.Point(154, 132)
        Me.OpenFun5.Name = "OpenFun5"
        Me.OpenFun5.Size = New System.Drawing.Size(26, 19)
        Me.OpenFun5.TabIndex = 66
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(180, 136)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(12, 12)
        Me.Label24.TabIndex = 67
        Me.Label24.Text = "～"
        '
        'CloseZi5
        '
        Me.CloseZi5.Location = New System.Drawing.Point(196, 132)
        Me.CloseZi5.Name = "CloseZi5"
        Me.CloseZi5.Size = New System.Drawing.Size(26, 19)
        Me.CloseZi5.TabIndex = 68
        Me.CloseZi5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(222, 136)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(12, 12)
        Me.Label23.TabIndex = 69
        Me.Label23.Text = "："
        '
        'CloseFun5
        '
        Me.CloseFun5.Location = New System.Drawing.Point(234, 132)
        Me.CloseFun5.Name = "CloseFun5"
        Me.CloseFun5.Size = New System.Drawing.Size(26, 19)
        Me.CloseFun5.TabIndex = 70
        '
        'SaisyuuUketukeZi5
        '
        Me.SaisyuuUketukeZi5.Location = New System.Drawing.Point(270, 132)
        Me.SaisyuuUketukeZi5.Name = "SaisyuuUketukeZi5"
        Me.SaisyuuUketukeZi5.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeZi5.TabIndex = 71
        Me.SaisyuuUketukeZi5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(296, 136)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(12, 12)
        Me.Label33.TabIndex = 72
        Me.Label33.Text = "："
        '
        'SaisyuuUketukeFun5
        '
        Me.SaisyuuUketukeFun5.Location = New System.Drawing.Point(308, 132)
        Me.SaisyuuUketukeFun5.Name = "SaisyuuUketukeFun5"
        Me.SaisyuuUketukeFun5.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeFun5.TabIndex = 73
        '
        'Span5
        '
        Me.Span5.Location = New System.Drawing.Point(342, 132)
        Me.Span5.Name = "Span5"
        Me.Span5.Size = New System.Drawing.Size(30, 19)
        Me.Span5.TabIndex = 74
        Me.Span5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(374, 136)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(12, 12)
        Me.Label41.TabIndex = 75
        Me.Label41.Text = "分"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(12, 159)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox6.TabIndex = 76
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Youbi6
        '
        Me.Youbi6.Location = New System.Drawing.Point(30, 159)
        Me.Youbi6.Name = "Youbi6"
        Me.Youbi6.Size = New System.Drawing.Size(84, 16)
        Me.Youbi6.TabIndex = 77
        Me.Youbi6.Text = "　　　金曜日"
        '
        'OpenZi6
        '
        Me.OpenZi6.Location = New System.Drawing.Point(116, 156)
        Me.OpenZi6.Name = "OpenZi6"
        Me.OpenZi6.Size = New System.Drawing.Size(26, 19)
        Me.OpenZi6.TabIndex = 78
        Me.OpenZi6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(142, 160)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(12, 12)
        Me.Label25.TabIndex = 79
        Me.Label25.Text = "："
        '
        'OpenFun6
        '
        Me.OpenFun6.Location = New System.Drawing.Point(154, 156)
        Me.OpenFun6.Name = "OpenFun6"
        Me.OpenFun6.Size = New System.Drawing.Size(26, 19)
        Me.OpenFun6.TabIndex = 80
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(180, 160)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(12, 12)
        Me.Label27.TabIndex = 81
        Me.Label27.Text = "～"
        '
        'CloseZi6
        '
        Me.CloseZi6.Location = New System.Drawing.Point(196, 156)
        Me.CloseZi6.Name = "CloseZi6"
        Me.CloseZi6.Size = New System.Drawing.Size(26, 19)
        Me.CloseZi6.TabIndex = 82
        Me.CloseZi6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(222, 160)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(12, 12)
        Me.Label26.TabIndex = 83
        Me.Label26.Text = "："
        '
        'CloseFun6
        '
        Me.CloseFun6.Location = New System.Drawing.Point(234, 156)
        Me.CloseFun6.Name = "CloseFun6"
        Me.CloseFun6.Size = New System.Drawing.Size(26, 19)
        Me.CloseFun6.TabIndex = 84
        '
        'SaisyuuUketukeZi6
        '
        Me.SaisyuuUketukeZi6.Location = New System.Drawing.Point(270, 156)
        Me.SaisyuuUketukeZi6.Name = "SaisyuuUketukeZi6"
        Me.SaisyuuUketukeZi6.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeZi6.TabIndex = 85
        Me.SaisyuuUketukeZi6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(296, 160)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(12, 12)
        Me.Label32.TabIndex = 86
        Me.Label32.Text = "："
        '
        'SaisyuuUketukeFun6
        '
        Me.SaisyuuUketukeFun6.Location = New System.Drawing.Point(308, 156)
        Me.SaisyuuUketukeFun6.Name = "SaisyuuUketukeFun6"
        Me.SaisyuuUketukeFun6.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeFun6.TabIndex = 87
        '
        'Span6
        '
        Me.Span6.Location = New System.Drawing.Point(342, 156)
        Me.Span6.Name = "Span6"
        Me.Span6.Size = New System.Drawing.Size(30, 19)
        Me.Span6.TabIndex = 88
        Me.Span6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(374, 160)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(12, 12)
        Me.Label42.TabIndex = 89
        Me.Label42.Text = "分"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(12, 183)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox7.TabIndex = 90
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'Youbi7
        '
        Me.Youbi7.Location = New System.Drawing.Point(30, 183)
        Me.Youbi7.Name = "Youbi7"
        Me.Youbi7.Size = New System.Drawing.Size(84, 16)
        Me.Youbi7.TabIndex = 91
        Me.Youbi7.Text = "　　　土曜日"
        '
        'OpenZi7
        '
        Me.OpenZi7.Location = New System.Drawing.Point(116, 180)
        Me.OpenZi7.Name = "OpenZi7"
        Me.OpenZi7.Size = New System.Drawing.Size(26, 19)
        Me.OpenZi7.TabIndex = 92
        Me.OpenZi7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(142, 184)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(12, 12)
        Me.Label28.TabIndex = 93
        Me.Label28.Text = "："
        '
        'OpenFun7
        '
        Me.OpenFun7.Location = New System.Drawing.Point(154, 180)
        Me.OpenFun7.Name = "OpenFun7"
        Me.OpenFun7.Size = New System.Drawing.Size(26, 19)
        Me.OpenFun7.TabIndex = 94
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(180, 184)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(12, 12)
        Me.Label30.TabIndex = 95
        Me.Label30.Text = "～"
        '
        'CloseZi7
        '
        Me.CloseZi7.Location = New System.Drawing.Point(196, 180)
        Me.CloseZi7.Name = "CloseZi7"
        Me.CloseZi7.Size = New System.Drawing.Size(26, 19)
        Me.CloseZi7.TabIndex = 96
        Me.CloseZi7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(222, 184)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(12, 12)
        Me.Label29.TabIndex = 97
        Me.Label29.Text = "："
        '
        'CloseFun7
        '
        Me.CloseFun7.Location = New System.Drawing.Point(234, 180)
        Me.CloseFun7.Name = "CloseFun7"
        Me.CloseFun7.Size = New System.Drawing.Size(26, 19)
        Me.CloseFun7.TabIndex = 98
        '
        'SaisyuuUketukeZi7
        '
        Me.SaisyuuUketukeZi7.Location = New System.Drawing.Point(270, 180)
        Me.SaisyuuUketukeZi7.Name = "SaisyuuUketukeZi7"
        Me.SaisyuuUketukeZi7.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeZi7.TabIndex = 99
        Me.SaisyuuUketukeZi7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(296, 184)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(12, 12)
        Me.Label31.TabIndex = 100
        Me.Label31.Text = "："
        '
        'SaisyuuUketukeFun7
        '
        Me.SaisyuuUketukeFun7.Location = New System.Drawing.Point(308, 180)
        Me.SaisyuuUketukeFun7.Name = "SaisyuuUketukeFun7"
        Me.SaisyuuUketukeFun7.Size = New System.Drawing.Size(26, 19)
        Me.SaisyuuUketukeFun7.TabIndex = 101
        '
        'Span7
        '
        Me.Span7.Location = New System.Drawing.Point(342, 180)
        Me.Span7.Name = "Span7"
        Me.Span7.Size = New System.Drawing.Size(30, 19)
        Me.Span7.TabIndex = 102
        Me.Span7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(374, 184)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(12, 12)
        Me.Label44.TabIndex = 103
        Me.Label44.Text = "分"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(262, 204)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(140, 26)
        Me.Button1.TabIndex = 104
        Me.Button1.Text = "曜日別営業時間変更"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RirekiPanel
        '
        Me.RirekiPanel.Controls.Add(Me.YoyakuTitle)
        Me.RirekiPanel.Controls.Add(Me.Y_NichiziTitle)
        Me.RirekiPanel.Controls.Add(Me.Y_NamaeTitle)
        Me.RirekiPanel.Controls.Add(Me.Y_OrderTitle)
        Me.RirekiPanel.Controls.Add(Me.日付1)
        Me.RirekiPanel.Controls.Add(Me.名前1)
        Me.RirekiPanel.Controls.Add(Me.Label65)
        Me.RirekiPanel.Controls.Add(Me.オーダー1)
        Me.RirekiPanel.Controls.Add(Me.日付2)
        Me.RirekiPanel.Controls.Add(Me.名前2)
        Me.RirekiPanel.Controls.Add(Me.Label64)
        Me.RirekiPanel.Controls.Add(Me.オーダー2)
        Me.RirekiPanel.Controls.Add(Me.日付3)
        Me.RirekiPanel.Controls.Add(Me.名前3)
        Me.RirekiPanel.Controls.Add(Me.Label77)
        Me.RirekiPanel.Controls.Add(Me.オーダー3)
        Me.RirekiPanel.Controls.Add(Me.日付4)
        Me.RirekiPanel.Controls.Add(Me.名前4)
        Me.RirekiPanel.Controls.Add(Me.Label74)
        Me.RirekiPanel.Controls.Add(Me.オーダー4)
        Me.RirekiPanel.Controls.Add(Me.日付5)
        Me.RirekiPanel.Controls.Add(Me.名前5)
        Me.RirekiPanel.Controls.Add(Me.Label90)
        Me.RirekiPanel.Controls.Add(Me.オーダー5)
        Me.RirekiPanel.Controls.Add(Me.日付6)
        Me.RirekiPanel.Controls.Add(Me.名前6)
        Me.RirekiPanel.Controls.Add(Me.Label87)
        Me.RirekiPanel.Controls.Add(Me.オーダー6)
        Me.RirekiPanel.Controls.Add(Me.日付7)
        Me.RirekiPanel.Controls.Add(Me.名前7)
        Me.RirekiPanel.Controls.Add(Me.Label82)
        Me.RirekiPanel.Controls.Add(Me.オーダー7)
        Me.RirekiPanel.Controls.Add(Me.日付8)
        Me.RirekiPanel.Controls.Add(Me.名前8)
        Me.RirekiPanel.Controls.Add(Me.Label79)
        Me.RirekiPanel.Controls.Add(Me.オーダー8)
        Me.RirekiPanel.Controls.Add(Me.日付9)
        Me.RirekiPanel.Controls.Add(Me.名前9)
        Me.RirekiPanel.Controls.Add(Me.Label122)
        Me.RirekiPanel.Controls.Add(Me.オーダー9)
        Me.RirekiPanel.Controls.Add(Me.日付10)
        Me.RirekiPanel.Controls.Add(Me.名前10)
        Me.RirekiPanel.Controls.Add(Me.Label119)
        Me.RirekiPanel.Controls.Add(Me.オーダー10)
        Me.RirekiPanel.Controls.Add(Me.日付11)
        Me.RirekiPanel.Controls.Add(Me.名前11)
        Me.RirekiPanel.Controls.Add(Me.Label114)
        Me.RirekiPanel.Controls.Add(Me.オーダー11)
        Me.RirekiPanel.Controls.Add(Me.日付12)
        Me.RirekiPanel.Controls.Add(Me.名前12)
        Me.RirekiPanel.Controls.Add(Me.Label111)
        Me.RirekiPanel.Controls.Add(Me.オーダー12)
        Me.RirekiPanel.Controls.Add(Me.日付13)
        Me.RirekiPanel.Controls.Add(Me.名前13)
        Me.RirekiPanel.Controls.Add(Me.Label106)
        Me.RirekiPanel.Controls.Add(Me.オーダー13)
        Me.RirekiPanel.Controls.Add(Me.日付14)
        Me.RirekiPanel.Controls.Add(Me.名前14)
        Me.RirekiPanel.Controls.Add(Me.Label103)
        Me.RirekiPanel.Controls.Add(Me.オーダー14)
        Me.RirekiPanel.Controls.Add(Me.日付15)
        Me.RirekiPanel.Controls.Add(Me.名前15)
        Me.RirekiPanel.Controls.Add(Me.Label98)
        Me.RirekiPanel.Controls.Add(Me.オーダー15)
        Me.RirekiPanel.Controls.Add(Me.日付16)
        Me.RirekiPanel.Controls.Add(Me.名前16)
        Me.RirekiPanel.Controls.Add(Me.Label95)
        Me.RirekiPanel.Controls.Add(Me.オーダー16)
        Me.RirekiPanel.Controls.Add(Me.日付17)
        Me.RirekiPanel.Controls.Add(Me.名前17)
        Me.RirekiPanel.Controls.Add(Me.Label162)
        Me.RirekiPanel.Controls.Add(Me.オーダー17)
        Me.RirekiPanel.Controls.Add(Me.日付18)
        Me.RirekiPanel.Controls.Add(Me.名前18)
        Me.RirekiPanel.Controls.Add(Me.Label159)
        Me.RirekiPanel.Controls.Add(Me.オーダー18)
        Me.RirekiPanel.Controls.Add(Me.日付19)
        Me.RirekiPanel.Controls.Add(Me.名前19)
        Me.RirekiPanel.Controls.Add(Me.Label154)
        Me.RirekiPanel.Controls.Add(Me.オーダー19)
        Me.RirekiPanel.Controls.Add(Me.日付20)
        Me.RirekiPanel.Controls.Add(Me.名前20)
        Me.RirekiPanel.Controls.Add(Me.Label151)
        Me.RirekiPanel.Controls.Add(Me.オーダー20)
        Me.RirekiPanel.Controls.Add(Me.日付21)
        Me.RirekiPanel.Controls.Add(Me.名前21)
        Me.RirekiPanel.Controls.Add(Me.Label146)
        Me.RirekiPanel.Controls.Add(Me.オーダー21)
        Me.RirekiPanel.Controls.Add(Me.日付22)
        Me.RirekiPanel.Controls.Add(Me.名前22)
        Me.RirekiPanel.Controls.Add(Me.Label143)
        Me.RirekiPanel.Controls.Add(Me.オーダー22)
        Me.RirekiPanel.Controls.Add(Me.日付23)
        Me.RirekiPanel.Controls.Add(Me.名前23)
        Me.RirekiPanel.Controls.Add(Me.Label138)
        Me.RirekiPanel.Controls.Add(Me.オーダー23)
        Me.RirekiPanel.Controls.Add(Me.日付24)
        Me.RirekiPanel.Controls.Add(Me.名前24)
        Me.RirekiPanel.Controls.Add(Me.Label135)
        Me.RirekiPanel.Controls.Add(Me.オーダー24)
        Me.RirekiPanel.Controls.Add(Me.日付25)
        Me.RirekiPanel.Controls.Add(Me.名前25)
        Me.RirekiPanel.Controls.Add(Me.Label130)
        Me.RirekiPanel.Controls.Add(Me.オーダー25)
        Me.RirekiPanel.Controls.Add(Me.日付26)
        Me.RirekiPanel.Controls.Add(Me.名前26)
        Me.RirekiPanel.Controls.Add(Me.Label127)
        Me.RirekiPanel.Controls.Add(Me.オーダー26)
        Me.RirekiPanel.Controls.Add(Me.日付27)
        Me.RirekiPanel.Controls.Add(Me.名前27)
        Me.RirekiPanel.Controls.Add(Me.Label178)
        Me.RirekiPanel.Controls.Add(Me.オーダー27)
        Me.RirekiPanel.Controls.Add(Me.日付28)
        Me.RirekiPanel.Controls.Add(Me.名前28)
        Me.RirekiPanel.Controls.Add(Me.Label175)
        Me.RirekiPanel.Controls.Add(Me.オーダー28)
        Me.RirekiPanel.Controls.Add(Me.日付29)
        Me.RirekiPanel.Controls.Add(Me.名前29)
        Me.RirekiPanel.Controls.Add(Me.Label170)
        Me.RirekiPanel.Controls.Add(Me.オーダー29)
        Me.RirekiPanel.Controls.Add(Me.日付30)
        Me.RirekiPanel.Controls.Add(Me.名前30)
        Me.RirekiPanel.Controls.Add(Me.Label167)
        Me.RirekiPanel.Controls.Add(Me.オーダー30)
        Me.RirekiPanel.AutoScroll = True
        Me.RirekiPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RirekiPanel.Location = New System.Drawing.Point(8, 536)
        Me.RirekiPanel.Name = "RirekiPanel"
        Me.RirekiPanel.Size = New System.Drawing.Size(412, 351)
        Me.RirekiPanel.TabIndex = 7
        '
        'YoyakuTitle
        '
        Me.YoyakuTitle.AutoSize = True
        Me.YoyakuTitle.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.YoyakuTitle.Location = New System.Drawing.Point(4, 4)
        Me.YoyakuTitle.Name = "YoyakuTitle"
        Me.YoyakuTitle.Size = New System.Drawing.Size(48, 12)
        Me.YoyakuTitle.TabIndex = 0
        Me.YoyakuTitle.Text = "予約履歴"
        '
        'Y_NichiziTitle
        '
        Me.Y_NichiziTitle.Location = New System.Drawing.Point(4, 22)
        Me.Y_NichiziTitle.Name = "Y_NichiziTitle"
        Me.Y_NichiziTitle.Size = New System.Drawing.Size(120, 16)
        Me.Y_NichiziTitle.TabIndex = 1
        Me.Y_NichiziTitle.Text = "日時"
        '
        'Y_NamaeTitle
        '
        Me.Y_NamaeTitle.Location = New System.Drawing.Point(126, 22)
        Me.Y_NamaeTitle.Name = "Y_NamaeTitle"
        Me.Y_NamaeTitle.Size = New System.Drawing.Size(136, 16)
        Me.Y_NamaeTitle.TabIndex = 2
        Me.Y_NamaeTitle.Text = "お名前"
        '
        'Y_OrderTitle
        '
        Me.Y_OrderTitle.Location = New System.Drawing.Point(284, 22)
        Me.Y_OrderTitle.Name = "Y_OrderTitle"
        Me.Y_OrderTitle.Size = New System.Drawing.Size(104, 16)
        Me.Y_OrderTitle.TabIndex = 3
        Me.Y_OrderTitle.Text = "メニュー"
        '
        '日付1
        '
        Me.日付1.Location = New System.Drawing.Point(4, 42)
        Me.日付1.Name = "日付1"
        Me.日付1.Size = New System.Drawing.Size(120, 16)
        Me.日付1.TabIndex = 4
        Me.日付1.Text = ""
        '
        '名前1
        '
        Me.名前1.Location = New System.Drawing.Point(126, 42)
        Me.名前1.Name = "名前1"
        Me.名前1.Size = New System.Drawing.Size(136, 16)
        Me.名前1.TabIndex = 5
        Me.名前1.Text = ""
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label65.Location = New System.Drawing.Point(4, 58)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(384, 2)
        Me.Label65.TabIndex = 6
        '
        'オーダー1
        '
        Me.オーダー1.Location = New System.Drawing.Point(284, 42)
        Me.オーダー1.Name = "オーダー1"
        Me.オーダー1.Size = New System.Drawing.Size(104, 16)
        Me.オーダー1.TabIndex = 7
        Me.オーダー1.Text = ""
        '
        '日付2
        '
        Me.日付2.Location = New System.Drawing.Point(4, 60)
        Me.日付2.Name = "日付2"
        Me.日付2.Size = New System.Drawing.Size(120, 16)
        Me.日付2.TabIndex = 8
        Me.日付2.Text = ""
        '
        '名前2
        '
        Me.名前2.Location = New System.Drawing.Point(126, 60)
        Me.名前2.Name = "名前2"
        Me.名前2.Size = New System.Drawing.Size(136, 16)
        Me.名前2.TabIndex = 9
        Me.名前2.Text = ""
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label64.Location = New System.Drawing.Point(4, 76)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(384, 2)
        Me.Label64.TabIndex = 10
        '
        'オーダー2
        '
        Me.オーダー2.Location = New System.Drawing.Point(284, 60)
        Me.オーダー2.Name = "オーダー2"
        Me.オーダー2.Size = New System.Drawing.Size(104, 16)
        Me.オーダー2.TabIndex = 11
        Me.オーダー2.Text = ""
        '
        '日付3
        '
        Me.日付3.Location = New System.Drawing.Point(4, 78)
        Me.日付3.Name = "日付3"
        Me.日付3.Size = New System.Drawing.Size(120, 16)
        Me.日付3.TabIndex = 12
        Me.日付3.Text = ""
        '
        '名前3
        '
        Me.名前3.Location = New System.Drawing.Point(126, 78)
        Me.名前3.Name = "名前3"
        Me.名前3.Size = New System.Drawing.Size(136, 16)
        Me.名前3.TabIndex = 13
        Me.名前3.Text = ""
        '
        'Label77
        '
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label77.Location = New System.Drawing.Point(4, 94)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(384, 2)
        Me.Label77.TabIndex = 14
        '
        'オーダー3
        '
        Me.オーダー3.Location = New System.Drawing.Point(284, 78)
        Me.オーダー3.Name = "オーダー3"
        Me.オーダー3.Size = New System.Drawing.Size(104, 16)
        Me.オーダー3.TabIndex = 15
        Me.オーダー3.Text = ""
        '
        '日付4
        '
        Me.日付4.Location = New System.Drawing.Point(4, 96)
        Me.日付4.Name = "日付4"
        Me.日付4.Size = New System.Drawing.Size(120, 16)
        Me.日付4.TabIndex = 16
        Me.日付4.Text = ""
        '
        '名前4
        '
        Me.名前4.Location = New System.Drawing.Point(126, 96)
        Me.名前4.Name = "名前4"
        Me.名前4.Size = New System.Drawing.Size(136, 16)
        Me.名前4.TabIndex = 17
        Me.名前4.Text = ""
        '
        'Label74
        '
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label74.Location = New System.Drawing.Point(4, 112)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(384, 2)
        Me.Label74.TabIndex = 18
        '
        'オーダー4
        '
        Me.オーダー4.Location = New System.Drawing.Point(284, 96)
        Me.オーダー4.Name = "オーダー4"
        Me.オーダー4.Size = New System.Drawing.Size(104, 16)
        Me.オーダー4.TabIndex = 19
        Me.オーダー4.Text = ""
        '
        '日付5
        '
        Me.日付5.Location = New System.Drawing.Point(4, 114)
        Me.日付5.Name = "日付5"
        Me.日付5.Size = New System.Drawing.Size(120, 16)
        Me.日付5.TabIndex = 20
        Me.日付5.Text = ""
        '
        '名前5
        '
        Me.名前5.Location = New System.Drawing.Point(126, 114)
        Me.名前5.Name = "名前5"
        Me.名前5.Size = New System.Drawing.Size(136, 16)
        Me.名前5.TabIndex = 21
        Me.名前5.Text = ""
        '
        'Label90
        '
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label90.Location = New System.Drawing.Point(4, 130)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(384, 2)
        Me.Label90.TabIndex = 22
        '
        'オーダー5
        '
        Me.オーダー5.Location = New System.Drawing.Point(284, 114)
        Me.オーダー5.Name = "オーダー5"
        Me.オーダー5.Size = New System.Drawing.Size(104, 16)
        Me.オーダー5.TabIndex = 23
        Me.オーダー5.Text = ""
        '
        '日付6
        '
        Me.日付6.Location = New System.Drawing.Point(4, 132)
        Me.日付6.Name = "日付6"
        Me.日付6.Size = New System.Drawing.Size(120, 16)
        Me.日付6.TabIndex = 24
        Me.日付6.Text = ""
        '
        '名前6
        '
        Me.名前6.Location = New System.Drawing.Point(126, 132)
        Me.名前6.Name = "名前6"
        Me.名前6.Size = New System.Drawing.Size(136, 16)
        Me.名前6.TabIndex = 25
        Me.名前6.Text = ""
        '
        'Label87
        '
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label87.Location = New System.Drawing.Point(4, 148)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(384, 2)
        Me.Label87.TabIndex = 26
        '
        'オーダー6
        '
        Me.オーダー6.Location = New System.Drawing.Point(284, 132)
        Me.オーダー6.Name = "オーダー6"
        Me.オーダー6.Size = New System.Drawing.Size(104, 16)
        Me.オーダー6.TabIndex = 27
        Me.オーダー6.Text = ""
        '
        '日付7
        '
        Me.日付7.Location = New System.Drawing.Point(4, 150)
        Me.日付7.Name = "日付7"
        Me.日付7.Size = New System.Drawing.Size(120, 16)
        Me.日付7.TabIndex = 28
        Me.日付7.Text = ""
        '
        '名前7
        '
        Me.名前7.Location = New System.Drawing.Point(126, 150)
        Me.名前7.Name = "名前7"
        Me.名前7.Size = New System.Drawing.Size(136, 16)
        Me.名前7.TabIndex = 29
        Me.名前7.Text = ""
        '
        'Label82
        '
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label82.Location = New System.Drawing.Point(4, 166)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(384, 2)
        Me.Label82.TabIndex = 30
        '
        'オーダー7
        '
        Me.オーダー7.Location = New System.Drawing.Point(284, 150)
        Me.オーダー7.Name = "オーダー7"
        Me.オーダー7.Size = New System.Drawing.Size(104, 16)
        Me.オーダー7.TabIndex = 31
        Me.オーダー7.Text = ""
        '
        '日付8
        '
        Me.日付8.Location = New System.Drawing.Point(4, 168)
        Me.日付8.Name = "日付8"
        Me.日付8.Size = New System.Drawing.Size(120, 16)
        Me.日付8.TabIndex = 32
        Me.日付8.Text = ""
        '
        '名前8
        '
        Me.名前8.Location = New System.Drawing.Point(126, 168)
        Me.名前8.Name = "名前8"
        Me.名前8.Size = New System.Drawing.Size(136, 16)
        Me.名前8.TabIndex = 33
        Me.名前8.Text = ""
        '
        'Label79
        '
        Me.Label79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label79.Location = New System.Drawing.Point(4, 184)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(384, 2)
        Me.Label79.TabIndex = 34
        '
        'オーダー8
        '
        Me.オーダー8.Location = New System.Drawing.Point(284, 168)
        Me.オーダー8.Name = "オーダー8"
        Me.オーダー8.Size = New System.Drawing.Size(104, 16)
        Me.オーダー8.TabIndex = 35
        Me.オーダー8.Text = ""
        '
        '日付9
        '
        Me.日付9.Location = New System.Drawing.Point(4, 186)
        Me.日付9.Name = "日付9"
        Me.日付9.Size = New System.Drawing.Size(120, 16)
        Me.日付9.TabIndex = 36
        Me.日付9.Text = ""
        '
        '名前9
        '
        Me.名前9.Location = New System.Drawing.Point(126, 186)
        Me.名前9.Name = "名前9"
        Me.名前9.Size = New System.Drawing.Size(136, 16)
        Me.名前9.TabIndex = 37
        Me.名前9.Text = ""
        '
        'Label122
        '
        Me.Label122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label122.Location = New System.Drawing.Point(4, 202)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(384, 2)
        Me.Label122.TabIndex = 38
        '
        'オーダー9
        '
        Me.オーダー9.Location = New System.Drawing.Point(284, 186)
        Me.オーダー9.Name = "オーダー9"
        Me.オーダー9.Size = New System.Drawing.Size(104, 16)
        Me.オーダー9.TabIndex = 39
        Me.オーダー9.Text = ""
        '
        '日付10
        '
        Me.日付10.Location = New System.Drawing.Point(4, 204)
        Me.日付10.Name = "日付10"
        Me.日付10.Size = New System.Drawing.Size(120, 16)
        Me.日付10.TabIndex = 40
        Me.日付10.Text = ""
        '
        '名前10
        '
        Me.名前10.Location = New System.Drawing.Point(126, 204)
        Me.名前10.Name = "名前10"
        Me.名前10.Size = New System.Drawing.Size(136, 16)
        Me.名前10.TabIndex = 41
        Me.名前10.Text = ""
        '
        'Label119
        '
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label119.Location = New System.Drawing.Point(4, 220)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(384, 2)
        Me.Label119.TabIndex = 42
        '
        'オーダー10
        '
        Me.オーダー10.Location = New System.Drawing.Point(284, 204)
        Me.オーダー10.Name = "オーダー10"
        Me.オーダー10.Size = New System.Drawing.Size(104, 16)
        Me.オーダー10.TabIndex = 43
        Me.オーダー10.Text = ""
        '
        '日付11
        '
        Me.日付11.Location = New System.Drawing.Point(4, 222)
        Me.日付11.Name = "日付11"
        Me.日付11.Size = New System.Drawing.Size(120, 16)
        Me.日付11.TabIndex = 44
        Me.日付11.Text = ""
        '
        '名前11
        '
        Me.名前11.Location = New System.Drawing.Point(126, 222)
        Me.名前11.Name = "名前11"
        Me.名前11.Size = New System.Drawing.Size(136, 16)
        Me.名前11.TabIndex = 45
        Me.名前11.Text = ""
        '
        'Label114
        '
        Me.Label114.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label114.Location = New System.Drawing.Point(4, 238)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(384, 2)
        Me.Label114.TabIndex = 46
        '
        'オーダー11
        '
        Me.オーダー11.Location = New System.Drawing.Point(284, 222)
        Me.オーダー11.Name = "オーダー11"
        Me.オーダー11.Size = New System.Drawing.Size(104, 16)
        Me.オーダー11.TabIndex = 47
        Me.オーダー11.Text = ""
        '
        '日付12
        '
        Me.日付12.Location = New System.Drawing.Point(4, 240)
        Me.日付12.Name = "日付12"
        Me.日付12.Size = New System.Drawing.Size(120, 16)
        Me.日付12.TabIndex = 48
        Me.日付12.Text = ""
        '
        '名前12
        '
        Me.名前12.Location = New System.Drawing.Point(126, 240)
        Me.名前12.Name = "名前12"
        Me.名前12.Size = New System.Drawing.Size(136, 16)
        Me.名前12.TabIndex = 49
        Me.名前12.Text = ""
        '
        'Label111
        '
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label111.Location = New System.Drawing.Point(4, 256)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(384, 2)
        Me.Label111.TabIndex = 50
        '
        'オーダー12
        '
        Me.オーダー12.Location = New System.Drawing.Point(284, 240)
        Me.オーダー12.Name = "オーダー12"
        Me.オーダー12.Size = New System.Drawing.Size(104, 16)
        Me.オーダー12.TabIndex = 51
        Me.オーダー12.Text = ""
        '
        '日付13
        '
        Me.日付13.Location = New System.Drawing.Point(4, 258)
        Me.日付13.Name = "日付13"
        Me.日付13.Size = New System.Drawing.Size(120, 16)
        Me.日付13.TabIndex = 52
        Me.日付13.Text = ""
        '
        '名前13
        '
        Me.名前13.Location = New System.Drawing.Point(126, 258)
        Me.名前13.Name = "名前13"
        Me.名前13.Size = New System.Drawing.Size(136, 16)
        Me.名前13.TabIndex = 53
        Me.名前13.Text = ""
        '
        'Label106
        '
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label106.Location = New System.Drawing.Point(4, 274)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(384, 2)
        Me.Label106.TabIndex = 54
        '
        'オーダー13
        '
        Me.オーダー13.Location = New System.Drawing.Point(284, 258)
        Me.オーダー13.Name = "オーダー13"
        Me.オーダー13.Size = New System.Drawing.Size(104, 16)
        Me.オーダー13.TabIndex = 55
        Me.オーダー13.Text = ""
        '
        '日付14
        '
        Me.日付14.Location = New System.Drawing.Point(4, 276)
        Me.日付14.Name = "日付14"
        Me.日付14.Size = New System.Drawing.Size(120, 16)
        Me.日付14.TabIndex = 56
        Me.日付14.Text = ""
        '
        '名前14
        '
        Me.名前14.Location = New System.Drawing.Point(126, 276)
        Me.名前14.Name = "名前14"
        Me.名前14.Size = New System.Drawing.Size(136, 16)
        Me.名前14.TabIndex = 57
        Me.名前14.Text = ""
        '
        'Label103
        '
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label103.Location = New System.Drawing.Point(4, 292)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(384, 2)
        Me.Label103.TabIndex = 58
        '
        'オーダー14
        '
        Me.オーダー14.Location = New System.Drawing.Point(284, 276)
        Me.オーダー14.Name = "オーダー14"
        Me.オーダー14.Size = New System.Drawing.Size(104, 16)
        Me.オーダー14.TabIndex = 59
        Me.オーダー14.Text = ""
        '
        '日付15
        '
        Me.日付15.Location = New System.Drawing.Point(4, 294)
        Me.日付15.Name = "日付15"
        Me.日付15.Size = New System.Drawing.Size(120, 16)
        Me.日付15.TabIndex = 60
        Me.日付15.Text = ""
        '
        '名前15
        '
        Me.名前15.Location = New System.Drawing.Point(126, 294)
        Me.名前15.Name = "名前15"
        Me.名前15.Size = New System.Drawing.Size(136, 16)
        Me.名前15.TabIndex = 61
        Me.名前15.Text = ""
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label98.Location = New System.Drawing.Point(4, 310)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(384, 2)
        Me.Label98.TabIndex = 62
        '
        'オーダー15
        '
        Me.オーダー15.Location = New System.Drawing.Point(284, 294)
        Me.オーダー15.Name = "オーダー15"
        Me.オーダー15.Size = New System.Drawing.Size(104, 16)
        Me.オーダー15.TabIndex = 63
        Me.オーダー15.Text = ""
        '
        '日付16
        '
        Me.日付16.Location = New System.Drawing.Point(4, 312)
        Me.日付16.Name = "日付16"
        Me.日付16.Size = New System.Drawing.Size(120, 16)
        Me.日付16.TabIndex = 64
        Me.日付16.Text = ""
        '
        '名前16
        '
        Me.名前16.Location = New System.Drawing.Point(126, 312)
        Me.名前16.Name = "名前16"
        Me.名前16.Size = New System.Drawing.Size(136, 16)
        Me.名前16.TabIndex = 65
        Me.名前16.Text = ""
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label95.Location = New System.Drawing.Point(4, 328)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(384, 2)
        Me.Label95.TabIndex = 66
        '
        'オーダー16
        '
        Me.オーダー16.Location = New System.Drawing.Point(284, 312)
        Me.オーダー16.Name = "オーダー16"
        Me.オーダー16.Size = New System.Drawing.Size(104, 16)
        Me.オーダー16.TabIndex = 67
        Me.オーダー16.Text = ""
        '
        '日付17
        '
        Me.日付17.Location = New System.Drawing.Point(4, 330)
        Me.日付17.Name = "日付17"
        Me.日付17.Size = New System.Drawing.Size(120, 16)
        Me.日付17.TabIndex = 68
        Me.日付17.Text = ""
        '
        '名前17
        '
        Me.名前17.Location = New System.Drawing.Point(126, 330)
        Me.名前17.Name = "名前17"
        Me.名前17.Size = New System.Drawing.Size(136, 16)
        Me.名前17.TabIndex = 69
        Me.名前17.Text = ""
        '
        'Label162
        '
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label162.Location = New System.Drawing.Point(4, 346)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(384, 2)
        Me.Label162.TabIndex = 70
        '
        'オーダー17
        '
        Me.オーダー17.Location = New System.Drawing.Point(284, 330)
        Me.オーダー17.Name = "オーダー17"
        Me.オーダー17.Size = New System.Drawing.Size(104, 16)
        Me.オーダー17.TabIndex = 71
        Me.オーダー17.Text = ""
        '
        '日付18
        '
        Me.日付18.Location = New System.Drawing.Point(4, 348)
        Me.日付18.Name = "日付18"
        Me.日付18.Size = New System.Drawing.Size(120, 16)
        Me.日付18.TabIndex = 72
        Me.日付18.Text = ""
        '
        '名前18
        '
        Me.名前18.Location = New System.Drawing.Point(126, 348)
        Me.名前18.Name = "名前18"
        Me.名前18.Size = New System.Drawing.Size(136, 16)
        Me.名前18.TabIndex = 73
        Me.名前18.Text = ""
        '
        'Label159
        '
        Me.Label159.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label159.Location = New System.Drawing.Point(4, 364)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(384, 2)
        Me.Label159.TabIndex = 74
        '
        'オーダー18
        '
        Me.オーダー18.Location = New System.Drawing.Point(284, 348)
        Me.オーダー18.Name = "オーダー18"
        Me.オーダー18.Size = New System.Drawing.Size(104, 16)
        Me.オーダー18.TabIndex = 75
        Me.オーダー18.Text = ""
        '
        '日付19
        '
        Me.日付19.Location = New System.Drawing.Point(4, 366)
        Me.日付19.Name = "日付19"
        Me.日付19.Size = New System.Drawing.Size(120, 16)
        Me.日付19.TabIndex = 76
        Me.日付19.Text = ""
        '
        '名前19
        '
        Me.名前19.Location = New System.Drawing.Point(126, 366)
        Me.名前19.Name = "名前19"
        Me.名前19.Size = New System.Drawing.Size(136, 16)
        Me.名前19.TabIndex = 77
        Me.名前19.Text = ""
        '
        'Label154
        '
        Me.Label154.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label154.Location = New System.Drawing.Point(4, 382)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(384, 2)
        Me.Label154.TabIndex = 78
        '
        'オーダー19
        '
        Me.オーダー19.Location = New System.Drawing.Point(284, 366)
        Me.オーダー19.Name = "オーダー19"
        Me.オーダー19.Size = New System.Drawing.Size(104, 16)
        Me.オーダー19.TabIndex = 79
        Me.オーダー19.Text = ""
        '
        '日付20
        '
        Me.日付20.Location = New System.Drawing.Point(4, 384)
        Me.日付20.Name = "日付20"
        Me.日付20.Size = New System.Drawing.Size(120, 16)
        Me.日付20.TabIndex = 80
        Me.日付20.Text = ""
        '
        '名前20
        '
        Me.名前20.Location = New System.Drawing.Point(126, 384)
        Me.名前20.Name = "名前20"
        Me.名前20.Size = New System.Drawing.Size(136, 16)
        Me.名前20.TabIndex = 81
        Me.名前20.Text = ""
        '
        'Label151
        '
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label151.Location = New System.Drawing.Point(4, 400)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(384, 2)
        Me.Label151.TabIndex = 82
        '
        'オーダー20
        '
        Me.オーダー20.Location = New System.Drawing.Point(284, 384)
        Me.オーダー20.Name = "オーダー20"
        Me.オーダー20.Size = New System.Drawing.Size(104, 16)
        Me.オーダー20.TabIndex = 83
        Me.オーダー20.Text = ""
        '
        '日付21
        '
        Me.日付21.Location = New System.Drawing.Point(4, 402)
        Me.日付21.Name = "日付21"
        Me.日付21.Size = New System.Drawing.Size(120, 16)
        Me.日付21.TabIndex = 84
        Me.日付21.Text = ""
        '
        '名前21
        '
        Me.名前21.Location = New System.Drawing.Point(126, 402)
        Me.名前21.Name = "名前21"
        Me.名前21.Size = New System.Drawing.Size(136, 16)
        Me.名前21.TabIndex = 85
        Me.名前21.Text = ""
        '
        'Label146
        '
        Me.Label146.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label146.Location = New System.Drawing.Point(4, 418)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(384, 2)
        Me.Label146.TabIndex = 86
        '
        'オーダー21
        '
        Me.オーダー21.Location = New System.Drawing.Point(284, 402)
        Me.オーダー21.Name = "オーダー21"
        Me.オーダー21.Size = New System.Drawing.Size(104, 16)
        Me.オーダー21.TabIndex = 87
        Me.オーダー21.Text = ""
        '
        '日付22
        '
        Me.日付22.Location = New System.Drawing.Point(4, 420)
        Me.日付22.Name = "日付22"
        Me.日付22.Size = New System.Drawing.Size(120, 16)
        Me.日付22.TabIndex = 88
        Me.日付22.Text = ""
        '
        '名前22
        '
        Me.名前22.Location = New System.Drawing.Point(126, 420)
        Me.名前22.Name = "名前22"
        Me.名前22.Size = New System.Drawing.Size(136, 16)
        Me.名前22.TabIndex = 89
        Me.名前22.Text = ""
        '
        'Label143
        '
        Me.Label143.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label143.Location = New System.Drawing.Point(4, 436)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(384, 2)
        Me.Label143.TabIndex = 90
        '
        'オーダー22
        '
        Me.オーダー22.Location = New System.Drawing.Point(284, 420)
        Me.オーダー22.Name = "オーダー22"
        Me.オーダー22.Size = New System.Drawing.Size(104, 16)
        Me.オーダー22.TabIndex = 91
        Me.オーダー22.Text = ""
        '
        '日付23
        '
        Me.日付23.Location = New System.Drawing.Point(4, 438)
        Me.日付23.Name = "日付23"
        Me.日付23.Size = New System.Drawing.Size(120, 16)
        Me.日付23.TabIndex = 92
        Me.日付23.Text = ""
        '
        '名前23
        '
        Me.名前23.Location = New System.Drawing.Point(126, 438)
        Me.名前23.Name = "名前23"
        Me.名前23.Size = New System.Drawing.Size(136, 16)
        Me.名前23.TabIndex = 93
        Me.名前23.Text = ""
        '
        'Label138
        '
        Me.Label138.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label138.Location = New System.Drawing.Point(4, 454)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(384, 2)
        Me.Label138.TabIndex = 94
        '
        'オーダー23
        '
        Me.オーダー23.Location = New System.Drawing.Point(284, 438)
        Me.オーダー23.Name = "オーダー23"
        Me.オーダー23.Size = New System.Drawing.Size(104, 16)
        Me.オーダー23.TabIndex = 95
        Me.オーダー23.Text = ""
        '
        '日付24
        '
        Me.日付24.Location = New System.Drawing.Point(4, 456)
        Me.日付24.Name = "日付24"
        Me.日付24.Size = New System.Drawing.Size(120, 16)
        Me.日付24.TabIndex = 96
        Me.日付24.Text = ""
        '
        '名前24
        '
        Me.名前24.Location = New System.Drawing.Point(126, 456)
        Me.名前24.Name = "名前24"
        Me.名前24.Size = New System.Drawing.Size(136, 16)
        Me.名前24.TabIndex = 97
        Me.名前24.Text = ""
        '
        'Label135
        '
        Me.Label135.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label135.Location = New System.Drawing.Point(4, 472)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(384, 2)
        Me.Label135.TabIndex = 98
        '
        'オーダー24
        '
        Me.オーダー24.Location = New System.Drawing.Point(284, 456)
        Me.オーダー24.Name = "オーダー24"
        Me.オーダー24.Size = New System.Drawing.Size(104, 16)
        Me.オーダー24.TabIndex = 99
        Me.オーダー24.Text = ""
        '
        '日付25
        '
        Me.日付25.Location = New System.Drawing.Point(4, 474)
        Me.日付25.Name = "日付25"
        Me.日付25.Size = New System.Drawing.Size(120, 16)
        Me.日付25.TabIndex = 100
        Me.日付25.Text = ""
        '
        '名前25
        '
        Me.名前25.Location = New System.Drawing.Point(126, 474)
        Me.名前25.Name = "名前25"
        Me.名前25.Size = New System.Drawing.Size(136, 16)
        Me.名前25.TabIndex = 101
        Me.名前25.Text = ""
        '
        'Label130
        '
        Me.Label130.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label130.Location = New System.Drawing.Point(4, 490)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(384, 2)
        Me.Label130.TabIndex = 102
        '
        'オーダー25
        '
        Me.オーダー25.Location = New System.Drawing.Point(284, 474)
        Me.オーダー25.Name = "オーダー25"
        Me.オーダー25.Size = New System.Drawing.Size(104, 16)
        Me.オーダー25.TabIndex = 103
        Me.オーダー25.Text = ""
        '
        '日付26
        '
        Me.日付26.Location = New System.Drawing.Point(4, 492)
        Me.日付26.Name = "日付26"
        Me.日付26.Size = New System.Drawing.Size(120, 16)
        Me.日付26.TabIndex = 104
        Me.日付26.Text = ""
        '
        '名前26
        '
        Me.名前26.Location = New System.Drawing.Point(126, 492)
        Me.名前26.Name = "名前26"
        Me.名前26.Size = New System.Drawing.Size(136, 16)
        Me.名前26.TabIndex = 105
        Me.名前26.Text = ""
        '
        'Label127
        '
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label127.Location = New System.Drawing.Point(4, 508)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(384, 2)
        Me.Label127.TabIndex = 106
        '
        'オーダー26
        '
        Me.オーダー26.Location = New System.Drawing.Point(284, 492)
        Me.オーダー26.Name = "オーダー26"
        Me.オーダー26.Size = New System.Drawing.Size(104, 16)
        Me.オーダー26.TabIndex = 107
        Me.オーダー26.Text = ""
        '
        '日付27
        '
        Me.日付27.Location = New System.Drawing.Point(4, 510)
        Me.日付27.Name = "日付27"
        Me.日付27.Size = New System.Drawing.Size(120, 16)
        Me.日付27.TabIndex = 108
        Me.日付27.Text = ""
        '
        '名前27
        '
        Me.名前27.Location = New System.Drawing.Point(126, 510)
        Me.名前27.Name = "名前27"
        Me.名前27.Size = New System.Drawing.Size(136, 16)
        Me.名前27.TabIndex = 109
        Me.名前27.Text = ""
        '
        'Label178
        '
        Me.Label178.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label178.Location = New System.Drawing.Point(4, 526)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(384, 2)
        Me.Label178.TabIndex = 110
        '
        'オーダー27
        '
        Me.オーダー27.Location = New System.Drawing.Point(284, 510)
        Me.オーダー27.Name = "オーダー27"
        Me.オーダー27.Size = New System.Drawing.Size(104, 16)
        Me.オーダー27.TabIndex = 111
        Me.オーダー27.Text = ""
        '
        '日付28
        '
        Me.日付28.Location = New System.Drawing.Point(4, 528)
        Me.日付28.Name = "日付28"
        Me.日付28.Size = New System.Drawing.Size(120, 16)
        Me.日付28.TabIndex = 112
        Me.日付28.Text = ""
        '
        '名前28
        '
        Me.名前28.Location = New System.Drawing.Point(126, 528)
        Me.名前28.Name = "名前28"
        Me.名前28.Size = New System.Drawing.Size(136, 16)
        Me.名前28.TabIndex = 113
        Me.名前28.Text = ""
        '
        'Label175
        '
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label175.Location = New System.Drawing.Point(4, 544)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(384, 2)
        Me.Label175.TabIndex = 114
        '
        'オーダー28
        '
        Me.オーダー28.Location = New System.Drawing.Point(284, 528)
        Me.オーダー28.Name = "オーダー28"
        Me.オーダー28.Size = New System.Drawing.Size(104, 16)
        Me.オーダー28.TabIndex = 115
        Me.オーダー28.Text = ""
        '
        '日付29
        '
        Me.日付29.Location = New System.Drawing.Point(4, 546)
        Me.日付29.Name = "日付29"
        Me.日付29.Size = New System.Drawing.Size(120, 16)
        Me.日付29.TabIndex = 116
        Me.日付29.Text = ""
        '
        '名前29
        '
        Me.名前29.Location = New System.Drawing.Point(126, 546)
        Me.名前29.Name = "名前29"
        Me.名前29.Size = New System.Drawing.Size(136, 16)
        Me.名前29.TabIndex = 117
        Me.名前29.Text = ""
        '
        'Label170
        '
        Me.Label170.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label170.Location = New System.Drawing.Point(4, 562)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(384, 2)
        Me.Label170.TabIndex = 118
        '
        'オーダー29
        '
        Me.オーダー29.Location = New System.Drawing.Point(284, 546)
        Me.オーダー29.Name = "オーダー29"
        Me.オーダー29.Size = New System.Drawing.Size(104, 16)
        Me.オーダー29.TabIndex = 119
        Me.オーダー29.Text = ""
        '
        '日付30
        '
        Me.日付30.Location = New System.Drawing.Point(4, 564)
        Me.日付30.Name = "日付30"
        Me.日付30.Size = New System.Drawing.Size(120, 16)
        Me.日付30.TabIndex = 120
        Me.日付30.Text = ""
        '
        '名前30
        '
        Me.名前30.Location = New System.Drawing.Point(126, 564)
        Me.名前30.Name = "名前30"
        Me.名前30.Size = New System.Drawing.Size(136, 16)
        Me.名前30.TabIndex = 121
        Me.名前30.Text = ""
        '
        'Label167
        '
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label167.Location = New System.Drawing.Point(4, 580)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(384, 2)
        Me.Label167.TabIndex = 122
        '
        'オーダー30
        '
        Me.オーダー30.Location = New System.Drawing.Point(284, 564)
        Me.オーダー30.Name = "オーダー30"
        Me.オーダー30.Size = New System.Drawing.Size(104, 16)
        Me.オーダー30.TabIndex = 123
        Me.オーダー30.Text = ""
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(8, 536)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(412, 351)
        Me.Panel1.TabIndex = 8
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.ＨＰＢ店舗ＩＤ)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.RESERVA_ID)
        Me.GroupBox3.Controls.Add(Me.EDISON_ID)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(384, 70)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "店舗ＩＤ"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(10, 21)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(84, 12)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "ＨＰＢ店舗ＩＤ"
        '
        'ＨＰＢ店舗ＩＤ
        '
        Me.ＨＰＢ店舗ＩＤ.Location = New System.Drawing.Point(150, 18)
        Me.ＨＰＢ店舗ＩＤ.Name = "ＨＰＢ店舗ＩＤ"
        Me.ＨＰＢ店舗ＩＤ.Size = New System.Drawing.Size(200, 19)
        Me.ＨＰＢ店舗ＩＤ.TabIndex = 1
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(10, 44)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(90, 12)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "RESERVA店舗ＩＤ"
        '
        'RESERVA_ID
        '
        Me.RESERVA_ID.Location = New System.Drawing.Point(150, 41)
        Me.RESERVA_ID.Name = "RESERVA_ID"
        Me.RESERVA_ID.Size = New System.Drawing.Size(200, 19)
        Me.RESERVA_ID.TabIndex = 3
        '
        'EDISON_ID
        '
        Me.EDISON_ID.Location = New System.Drawing.Point(150, 41)
        Me.EDISON_ID.Name = "EDISON_ID"
        Me.EDISON_ID.Size = New System.Drawing.Size(200, 19)
        Me.EDISON_ID.TabIndex = 4
        Me.EDISON_ID.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label57)
        Me.GroupBox4.Controls.Add(Me.Label52)
        Me.GroupBox4.Controls.Add(Me.RES_ID)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.RES_Pass)
        Me.GroupBox4.Controls.Add(Me.BtnRESPass)
        Me.GroupBox4.Controls.Add(Me.Label54)
        Me.GroupBox4.Controls.Add(Me.SBID)
        Me.GroupBox4.Controls.Add(Me.Label55)
        Me.GroupBox4.Controls.Add(Me.SBPass)
        Me.GroupBox4.Controls.Add(Me.btnSBpass)
        Me.GroupBox4.Controls.Add(Me.Label56)
        Me.GroupBox4.Controls.Add(Me.EdisonID)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Controls.Add(Me.EdisonPass)
        Me.GroupBox4.Controls.Add(Me.BtnEDISON)
        Me.GroupBox4.Location = New System.Drawing.Point(4, 76)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(384, 124)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ウエブ予約のログイン"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(318, 14)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(48, 12)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "ログイン"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(6, 35)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(92, 16)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "RESERVA ID"
        '
        'RES_ID
        '
        Me.RES_ID.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "RESERVAID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RES_ID.Location = New System.Drawing.Point(98, 32)
        Me.RES_ID.Name = "RES_ID"
        Me.RES_ID.Size = New System.Drawing.Size(80, 19)
        Me.RES_ID.TabIndex = 2
        Me.RES_ID.Text = My.MySettings.Default.RESERVAID
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(182, 35)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(60, 12)
        Me.Label53.TabIndex = 3
        Me.Label53.Text = "パスワード"
        '
        'RES_Pass
        '
        Me.RES_Pass.Location = New System.Drawing.Point(250, 32)
        Me.RES_Pass.Name = "RES_Pass"
        Me.RES_Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RES_Pass.Size = New System.Drawing.Size(64, 19)
        Me.RES_Pass.TabIndex = 4
        '
        'BtnRESPass
        '
        Me.BtnRESPass.Location = New System.Drawing.Point(318, 30)
        Me.BtnRESPass.Name = "BtnRESPass"
        Me.BtnRESPass.Size = New System.Drawing.Size(58, 23)
        Me.BtnRESPass.TabIndex = 5
        Me.BtnRESPass.Text = "確認"
        Me.BtnRESPass.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(6, 65)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(92, 16)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "SALON BOARD ID"
        '
        'SBID
        '
        Me.SBID.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SALONBORDID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SBID.Location = New System.Drawing.Point(98, 62)
        Me.SBID.Name = "SBID"
        Me.SBID.Size = New System.Drawing.Size(80, 19)
        Me.SBID.TabIndex = 7
        Me.SBID.Text = My.MySettings.Default.SALONBORDID
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(182, 65)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(60, 12)
        Me.Label55.TabIndex = 8
        Me.Label55.Text = "パスワード"
        '
        'SBPass
        '
        Me.SBPass.Location = New System.Drawing.Point(250, 62)
        Me.SBPass.Name = "SBPass"
        Me.SBPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.SBPass.Size = New System.Drawing.Size(64, 19)
        Me.SBPass.TabIndex = 9
        '
        'btnSBpass
        '
        Me.btnSBpass.Location = New System.Drawing.Point(318, 60)
        Me.btnSBpass.Name = "btnSBpass"
        Me.btnSBpass.Size = New System.Drawing.Size(58, 23)
        Me.btnSBpass.TabIndex = 10
        Me.btnSBpass.Text = "確認"
        Me.btnSBpass.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(6, 95)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(92, 16)
        Me.Label56.TabIndex = 11
        Me.Label56.Text = "EDISON ID"
        '
        'EdisonID
        '
        Me.EdisonID.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "EDISONID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.EdisonID.Location = New System.Drawing.Point(98, 92)
        Me.EdisonID.Name = "EdisonID"
        Me.EdisonID.Size = New System.Drawing.Size(80, 19)
        Me.EdisonID.TabIndex = 12
        Me.EdisonID.Text = My.MySettings.Default.EDISONID
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(182, 95)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 12)
        Me.Label50.TabIndex = 13
        Me.Label50.Text = "パスワード"
        '
        'EdisonPass
        '
        Me.EdisonPass.Location = New System.Drawing.Point(250, 92)
        Me.EdisonPass.Name = "EdisonPass"
        Me.EdisonPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EdisonPass.Size = New System.Drawing.Size(64, 19)
        Me.EdisonPass.TabIndex = 14
        '
        'BtnEDISON
        '
        Me.BtnEDISON.Location = New System.Drawing.Point(318, 90)
        Me.BtnEDISON.Name = "BtnEDISON"
        Me.BtnEDISON.Size = New System.Drawing.Size(58, 23)
        Me.BtnEDISON.TabIndex = 15
        Me.BtnEDISON.Text = "確認"
        Me.BtnEDISON.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label62)
        Me.GroupBox5.Controls.Add(Me.SMTP)
        Me.GroupBox5.Controls.Add(Me.Label61)
        Me.GroupBox5.Controls.Add(Me.YoyakuPort)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.YoyakuID)
        Me.GroupBox5.Controls.Add(Me.Label58)
        Me.GroupBox5.Controls.Add(Me.PassWord)
        Me.GroupBox5.Controls.Add(Me.DelMail)
        Me.GroupBox5.Controls.Add(Me.YoyakuMail_Chk)
        Me.GroupBox5.Location = New System.Drawing.Point(4, 204)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(384, 140)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "予約メールの受信 (POP3)"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(10, 21)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(72, 12)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "受信サーバー"
        '
        'SMTP
        '
        Me.SMTP.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Yoyaku_Server", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SMTP.Location = New System.Drawing.Point(110, 18)
        Me.SMTP.Name = "SMTP"
        Me.SMTP.Size = New System.Drawing.Size(180, 19)
        Me.SMTP.TabIndex = 1
        Me.SMTP.Text = My.MySettings.Default.Yoyaku_Server
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(296, 21)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(36, 12)
        Me.Label61.TabIndex = 2
        Me.Label61.Text = "ポート"
        '
        'YoyakuPort
        '
        Me.YoyakuPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Yoyaku_Port", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YoyakuPort.Location = New System.Drawing.Point(336, 18)
        Me.YoyakuPort.Name = "YoyakuPort"
        Me.YoyakuPort.Size = New System.Drawing.Size(40, 19)
        Me.YoyakuPort.TabIndex = 3
        Me.YoyakuPort.Text = My.MySettings.Default.Yoyaku_Port
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(10, 45)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(84, 12)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "メールアドレス"
        '
        'YoyakuID
        '
        Me.YoyakuID.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Yoyaku_MailAdd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.YoyakuID.Location = New System.Drawing.Point(110, 42)
        Me.YoyakuID.Name = "YoyakuID"
        Me.YoyakuID.Size = New System.Drawing.Size(266, 19)
        Me.YoyakuID.TabIndex = 5
        Me.YoyakuID.Text = My.MySettings.Default.Yoyaku_MailAdd
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(10, 69)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(60, 12)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "パスワード"
        '
        'PassWord
        '
        Me.PassWord.Location = New System.Drawing.Point(110, 66)
        Me.PassWord.Name = "PassWord"
        Me.PassWord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PassWord.Size = New System.Drawing.Size(180, 19)
        Me.PassWord.TabIndex = 7
        '
        'DelMail
        '
        Me.DelMail.AutoSize = True
        Me.DelMail.Checked = My.MySettings.Default.Yoyaku_Mail_Del
        Me.DelMail.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Yoyaku_Mail_Del", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DelMail.Location = New System.Drawing.Point(110, 94)
        Me.DelMail.Name = "DelMail"
        Me.DelMail.Size = New System.Drawing.Size(150, 16)
        Me.DelMail.TabIndex = 8
        Me.DelMail.Text = "受信したメールを削除する"
        Me.DelMail.UseVisualStyleBackColor = True
        '
        'YoyakuMail_Chk
        '
        Me.YoyakuMail_Chk.Location = New System.Drawing.Point(296, 106)
        Me.YoyakuMail_Chk.Name = "YoyakuMail_Chk"
        Me.YoyakuMail_Chk.Size = New System.Drawing.Size(80, 26)
        Me.YoyakuMail_Chk.TabIndex = 9
        Me.YoyakuMail_Chk.Text = "接続確認"
        Me.YoyakuMail_Chk.UseVisualStyleBackColor = True
        '
        'Order
        '
        Me.Order.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.Order.FormattingEnabled = True
        Me.Order.Location = New System.Drawing.Point(600, 100)
        Me.Order.Name = "Order"
        Me.Order.Size = New System.Drawing.Size(160, 20)
        Me.Order.TabIndex = 9
        Me.Order.Text = "メニュー"
        Me.Order.Visible = False
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeRows = False
        Me.DGV.BackgroundColor = System.Drawing.Color.Ivory
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(428, 48)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(1007, 843)
        Me.DGV.TabIndex = 10
        '
        'Label_width
        '
        Me.Label_width.AutoSize = True
        Me.Label_width.Location = New System.Drawing.Point(244, 96)
        Me.Label_width.Name = "Label_width"
        Me.Label_width.Size = New System.Drawing.Size(66, 12)
        Me.Label_width.TabIndex = 11
        Me.Label_width.Text = "Label_width"
        Me.Label_width.Visible = False
        '
        'DGV_ROW
        '
        Me.DGV_ROW.AutoSize = True
        Me.DGV_ROW.Location = New System.Drawing.Point(304, 96)
        Me.DGV_ROW.Name = "DGV_ROW"
        Me.DGV_ROW.Size = New System.Drawing.Size(42, 12)
        Me.DGV_ROW.TabIndex = 12
        Me.DGV_ROW.Text = "DGV_ROW"
        Me.DGV_ROW.Visible = False
        '
        'DGV_COL
        '
        Me.DGV_COL.AutoSize = True
        Me.DGV_COL.Location = New System.Drawing.Point(364, 96)
        Me.DGV_COL.Name = "DGV_COL"
        Me.DGV_COL.Size = New System.Drawing.Size(42, 12)
        Me.DGV_COL.TabIndex = 13
        Me.DGV_COL.Text = "DGV_COL"
        Me.DGV_COL.Visible = False
        '
        'DGVROW
        '
        Me.DGVROW.AutoSize = True
        Me.DGVROW.Location = New System.Drawing.Point(244, 110)
        Me.DGVROW.Name = "DGVROW"
        Me.DGVROW.Size = New System.Drawing.Size(8, 12)
        Me.DGVROW.TabIndex = 14
        Me.DGVROW.Text = "0"
        Me.DGVROW.Visible = False
        '
        'DGVCOL
        '
        Me.DGVCOL.AutoSize = True
        Me.DGVCOL.Location = New System.Drawing.Point(304, 110)
        Me.DGVCOL.Name = "DGVCOL"
        Me.DGVCOL.Size = New System.Drawing.Size(8, 12)
        Me.DGVCOL.TabIndex = 15
        Me.DGVCOL.Text = "0"
        Me.DGVCOL.Visible = False
        '
        'row
        '
        Me.row.AutoSize = True
        Me.row.Location = New System.Drawing.Point(364, 110)
        Me.row.Name = "row"
        Me.row.Size = New System.Drawing.Size(8, 12)
        Me.row.TabIndex = 16
        Me.row.Text = "0"
        Me.row.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(244, 124)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(42, 12)
        Me.Label60.TabIndex = 17
        Me.Label60.Text = "Label60"
        Me.Label60.Visible = False
        '
        'kana
        '
        Me.kana.AutoSize = True
        Me.kana.Location = New System.Drawing.Point(304, 124)
        Me.kana.Name = "kana"
        Me.kana.Size = New System.Drawing.Size(24, 12)
        Me.kana.TabIndex = 18
        Me.kana.Text = "kana"
        Me.kana.Visible = False
        '
        'hiduke
        '
        Me.hiduke.AutoSize = True
        Me.hiduke.Location = New System.Drawing.Point(364, 124)
        Me.hiduke.Name = "hiduke"
        Me.hiduke.Size = New System.Drawing.Size(36, 12)
        Me.hiduke.TabIndex = 19
        Me.hiduke.Text = "hiduke"
        Me.hiduke.Visible = False
        '
        'startTime
        '
        Me.startTime.AutoSize = True
        Me.startTime.Location = New System.Drawing.Point(244, 138)
        Me.startTime.Name = "startTime"
        Me.startTime.Size = New System.Drawing.Size(54, 12)
        Me.startTime.TabIndex = 20
        Me.startTime.Text = "startTime"
        Me.startTime.Visible = False
        '
        'OrderID
        '
        Me.OrderID.AutoSize = True
        Me.OrderID.Location = New System.Drawing.Point(304, 138)
        Me.OrderID.Name = "OrderID"
        Me.OrderID.Size = New System.Drawing.Size(42, 12)
        Me.OrderID.TabIndex = 21
        Me.OrderID.Text = "OrderID"
        Me.OrderID.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1439, 895)
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'ToolTip1
        '
        '
        'YoyakuMailTimer
        '
        Me.YoyakuMailTimer.Interval = 60000
        '
        'TimWeb
        '
        Me.TimWeb.Interval = 500
        '
        'TimeCheck
        '
        Me.TimeCheck.Interval = 1000
        '
        'TimOrderTextChg
        '
        Me.TimOrderTextChg.Interval = 500
        '
        'TimerDGV_MouceClick
        '
        Me.TimerDGV_MouceClick.Interval = 500
        '
        '予約表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1439, 895)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Order)
        Me.Controls.Add(Me.Calendar)
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.LblYoubi)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.RirekiPanel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.Label_width)
        Me.Controls.Add(Me.DGV_ROW)
        Me.Controls.Add(Me.DGV_COL)
        Me.Controls.Add(Me.DGVROW)
        Me.Controls.Add(Me.DGVCOL)
        Me.Controls.Add(Me.row)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.kana)
        Me.Controls.Add(Me.hiduke)
        Me.Controls.Add(Me.startTime)
        Me.Controls.Add(Me.OrderID)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "予約表"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "予約表"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.RirekiPanel.ResumeLayout(False)
        Me.RirekiPanel.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
