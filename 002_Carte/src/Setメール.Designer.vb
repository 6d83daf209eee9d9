<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setメール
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Setメール))
        Me.Mail = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Subject = New System.Windows.Forms.TextBox()
        Me.Body = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Kigou6 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Kigou5 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Kigou4 = New System.Windows.Forms.TextBox()
        Me.Kigou3 = New System.Windows.Forms.TextBox()
        Me.Kigou2 = New System.Windows.Forms.TextBox()
        Me.Kigou1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Save = New System.Windows.Forms.Button()
        Me.呼出 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MyMail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Pass = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.User = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Port = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SMTP = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.閉じる = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Mail
        '
        Me.Mail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Mail.FormattingEnabled = True
        Me.Mail.Location = New System.Drawing.Point(89, 44)
        Me.Mail.Name = "Mail"
        Me.Mail.Size = New System.Drawing.Size(121, 20)
        Me.Mail.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(14, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "メールの種類"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(52, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "件名"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(52, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 14)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "本文"
        '
        'Subject
        '
        Me.Subject.Location = New System.Drawing.Point(89, 75)
        Me.Subject.Name = "Subject"
        Me.Subject.Size = New System.Drawing.Size(400, 19)
        Me.Subject.TabIndex = 4
        '
        'Body
        '
        Me.Body.Location = New System.Drawing.Point(89, 104)
        Me.Body.Multiline = True
        Me.Body.Name = "Body"
        Me.Body.Size = New System.Drawing.Size(400, 400)
        Me.Body.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Kigou6)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Kigou5)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Kigou4)
        Me.GroupBox1.Controls.Add(Me.Kigou3)
        Me.GroupBox1.Controls.Add(Me.Kigou2)
        Me.GroupBox1.Controls.Add(Me.Kigou1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(509, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 210)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "挿入可能な記号"
        '
        'Kigou6
        '
        Me.Kigou6.BackColor = System.Drawing.Color.Ivory
        Me.Kigou6.Location = New System.Drawing.Point(81, 185)
        Me.Kigou6.Name = "Kigou6"
        Me.Kigou6.ReadOnly = True
        Me.Kigou6.Size = New System.Drawing.Size(106, 19)
        Me.Kigou6.TabIndex = 13
        Me.Kigou6.Text = "$ReservationTime$"
        Me.Kigou6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Location = New System.Drawing.Point(7, 188)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 14)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "予約時間"
        '
        'Kigou5
        '
        Me.Kigou5.BackColor = System.Drawing.Color.Ivory
        Me.Kigou5.Location = New System.Drawing.Point(81, 159)
        Me.Kigou5.Name = "Kigou5"
        Me.Kigou5.ReadOnly = True
        Me.Kigou5.Size = New System.Drawing.Size(106, 19)
        Me.Kigou5.TabIndex = 11
        Me.Kigou5.Text = "$AppointmentDate$"
        Me.Kigou5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(7, 162)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 14)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "予約日"
        '
        'Kigou4
        '
        Me.Kigou4.BackColor = System.Drawing.Color.Ivory
        Me.Kigou4.Location = New System.Drawing.Point(87, 128)
        Me.Kigou4.Name = "Kigou4"
        Me.Kigou4.ReadOnly = True
        Me.Kigou4.Size = New System.Drawing.Size(100, 19)
        Me.Kigou4.TabIndex = 9
        Me.Kigou4.Text = "$LastVisitDays$"
        Me.Kigou4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Kigou3
        '
        Me.Kigou3.BackColor = System.Drawing.Color.Ivory
        Me.Kigou3.Location = New System.Drawing.Point(87, 82)
        Me.Kigou3.Name = "Kigou3"
        Me.Kigou3.ReadOnly = True
        Me.Kigou3.Size = New System.Drawing.Size(100, 19)
        Me.Kigou3.TabIndex = 8
        Me.Kigou3.Text = "$LastVisit$"
        Me.Kigou3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Kigou2
        '
        Me.Kigou2.BackColor = System.Drawing.Color.Ivory
        Me.Kigou2.Location = New System.Drawing.Point(87, 54)
        Me.Kigou2.Name = "Kigou2"
        Me.Kigou2.ReadOnly = True
        Me.Kigou2.Size = New System.Drawing.Size(100, 19)
        Me.Kigou2.TabIndex = 7
        Me.Kigou2.Text = "$Birth$"
        Me.Kigou2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Kigou1
        '
        Me.Kigou1.BackColor = System.Drawing.Color.Ivory
        Me.Kigou1.Location = New System.Drawing.Point(87, 28)
        Me.Kigou1.Name = "Kigou1"
        Me.Kigou1.ReadOnly = True
        Me.Kigou1.Size = New System.Drawing.Size(100, 19)
        Me.Kigou1.TabIndex = 6
        Me.Kigou1.Text = "$Name$"
        Me.Kigou1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(6, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 14)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "前回来店日からの日数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(6, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 14)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "前回来店日"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(6, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 14)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "誕生日（月日）"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(6, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 14)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "お客様の名前"
        '
        'Save
        '
        Me.Save.Location = New System.Drawing.Point(336, 42)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(75, 23)
        Me.Save.TabIndex = 7
        Me.Save.Text = "保　存"
        Me.Save.UseVisualStyleBackColor = True
        '
        '呼出
        '
        Me.呼出.Location = New System.Drawing.Point(241, 42)
        Me.呼出.Name = "呼出"
        Me.呼出.Size = New System.Drawing.Size(75, 23)
        Me.呼出.TabIndex = 8
        Me.呼出.Text = "呼　出"
        Me.呼出.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.MyMail)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Pass)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.User)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Port)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.SMTP)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(509, 303)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(259, 179)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "メールサーバーの設定"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(174, 150)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "設　定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'MyMail
        '
        Me.MyMail.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Mail_MyMail", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MyMail.Location = New System.Drawing.Point(87, 125)
        Me.MyMail.Name = "MyMail"
        Me.MyMail.Size = New System.Drawing.Size(162, 19)
        Me.MyMail.TabIndex = 20
        Me.MyMail.Text = My.MySettings.Default.Mail_MyMail
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(7, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 14)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "メールアドレス"
        '
        'Pass
        '
        Me.Pass.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Mail_Pass", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Pass.Location = New System.Drawing.Point(87, 100)
        Me.Pass.Name = "Pass"
        Me.Pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Pass.Size = New System.Drawing.Size(162, 19)
        Me.Pass.TabIndex = 18
        Me.Pass.Text = My.MySettings.Default.Mail_Pass
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(7, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 14)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "パスワード"
        '
        'User
        '
        Me.User.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Mail_User", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.User.Location = New System.Drawing.Point(87, 75)
        Me.User.Name = "User"
        Me.User.Size = New System.Drawing.Size(162, 19)
        Me.User.TabIndex = 16
        Me.User.Text = My.MySettings.Default.Mail_User
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(7, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 14)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "ユーザー名"
        '
        'Port
        '
        Me.Port.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Mail_Port", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Port.Location = New System.Drawing.Point(87, 50)
        Me.Port.Name = "Port"
        Me.Port.Size = New System.Drawing.Size(162, 19)
        Me.Port.TabIndex = 14
        Me.Port.Text = My.MySettings.Default.Mail_Port
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(7, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 14)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "ポート"
        '
        'SMTP
        '
        Me.SMTP.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Mail_SMTP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SMTP.Location = New System.Drawing.Point(87, 25)
        Me.SMTP.Name = "SMTP"
        Me.SMTP.Size = New System.Drawing.Size(162, 19)
        Me.SMTP.TabIndex = 12
        Me.SMTP.Text = My.MySettings.Default.Mail_SMTP
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(7, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 14)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "SMTPサーバー"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.rvgray1
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel5, Me.ToolStripLabel6, Me.ToolStripLabel7, Me.閉じる, Me.ToolStripLabel9, Me.保存, Me.ToolStripLabel10, Me.ToolStripLabel8, Me.Title, Me.ToolStripLabel12})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(779, 30)
        Me.MenuStrip2.TabIndex = 210
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel5.Enabled = False
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(12, 23)
        Me.ToolStripLabel5.Text = " "
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(0, 23)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(12, 23)
        Me.ToolStripLabel7.Text = " "
        '
        '閉じる
        '
        Me.閉じる.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.閉じる.AutoSize = False
        Me.閉じる.BackColor = System.Drawing.Color.Transparent
        Me.閉じる.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.閉じる.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.閉じる.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.閉じる.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.閉じる.Image = My.Resources.Resources.button_grey_close
        Me.閉じる.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.閉じる.Name = "閉じる"
        Me.閉じる.Size = New System.Drawing.Size(23, 23)
        Me.閉じる.Text = "閉じる"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(12, 23)
        Me.ToolStripLabel9.Text = " "
        '
        '保存
        '
        Me.保存.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.保存.AutoSize = False
        Me.保存.BackColor = System.Drawing.Color.Transparent
        Me.保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.保存.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.保存.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保存.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.保存.Image = My.Resources.Resources.folder_red_stuffed
        Me.保存.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.保存.Name = "保存"
        Me.保存.Size = New System.Drawing.Size(23, 23)
        Me.保存.Text = "保　存"
        Me.保存.Visible = False
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(12, 23)
        Me.ToolStripLabel10.Text = " "
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(12, 23)
        Me.ToolStripLabel8.Text = " "
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.Color.YellowGreen
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(113, 23)
        Me.Title.Text = " 電子メールの設定　"
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel12.Enabled = False
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(12, 23)
        Me.ToolStripLabel12.Text = " "
        '
        'Setメール
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(779, 522)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.呼出)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Body)
        Me.Controls.Add(Me.Subject)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Mail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Setメール"
        Me.Text = "電子メールの設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Mail As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Subject As System.Windows.Forms.TextBox
    Friend WithEvents Body As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Kigou4 As System.Windows.Forms.TextBox
    Friend WithEvents Kigou3 As System.Windows.Forms.TextBox
    Friend WithEvents Kigou2 As System.Windows.Forms.TextBox
    Friend WithEvents Kigou1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Save As System.Windows.Forms.Button
    Friend WithEvents 呼出 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MyMail As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Pass As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents User As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Port As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SMTP As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Kigou6 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Kigou5 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 閉じる As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
End Class
