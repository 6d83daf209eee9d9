<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Set通信設定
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Set通信設定))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComPort = New System.Windows.Forms.ComboBox()
        Me.Label_Handshake = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label_Stopbit = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label_Parity = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label_Databit = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label_Speed = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label_port = New System.Windows.Forms.Label()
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
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(257, 39)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 23)
        Me.Button1.TabIndex = 251
        Me.Button1.Text = "通信ポート一覧"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComPort)
        Me.GroupBox1.Controls.Add(Me.Label_Handshake)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.Label_Stopbit)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.Label_Parity)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label_Databit)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label_Speed)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label_port)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(252, 180)
        Me.GroupBox1.TabIndex = 252
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "設定項目"
        '
        'ComPort
        '
        Me.ComPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ComPortName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComPort.FormattingEnabled = True
        Me.ComPort.Location = New System.Drawing.Point(104, 20)
        Me.ComPort.Name = "ComPort"
        Me.ComPort.Size = New System.Drawing.Size(135, 20)
        Me.ComPort.TabIndex = 234
        Me.ComPort.Text = My.MySettings.Default.ComPortName
        '
        'Label_Handshake
        '
        Me.Label_Handshake.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Handshake.Location = New System.Drawing.Point(6, 145)
        Me.Label_Handshake.Name = "Label_Handshake"
        Me.Label_Handshake.Size = New System.Drawing.Size(91, 19)
        Me.Label_Handshake.TabIndex = 233
        Me.Label_Handshake.Text = "フロー制御"
        Me.Label_Handshake.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(103, 145)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(136, 19)
        Me.TextBox6.TabIndex = 232
        Me.TextBox6.Text = "None"
        '
        'Label_Stopbit
        '
        Me.Label_Stopbit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Stopbit.Location = New System.Drawing.Point(6, 120)
        Me.Label_Stopbit.Name = "Label_Stopbit"
        Me.Label_Stopbit.Size = New System.Drawing.Size(91, 19)
        Me.Label_Stopbit.TabIndex = 231
        Me.Label_Stopbit.Text = "ストップビット"
        Me.Label_Stopbit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(103, 120)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(136, 19)
        Me.TextBox5.TabIndex = 230
        Me.TextBox5.Text = "One"
        '
        'Label_Parity
        '
        Me.Label_Parity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Parity.Location = New System.Drawing.Point(6, 95)
        Me.Label_Parity.Name = "Label_Parity"
        Me.Label_Parity.Size = New System.Drawing.Size(91, 19)
        Me.Label_Parity.TabIndex = 229
        Me.Label_Parity.Text = "パリティ"
        Me.Label_Parity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(103, 96)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(136, 19)
        Me.TextBox4.TabIndex = 228
        Me.TextBox4.Text = "None"
        '
        'Label_Databit
        '
        Me.Label_Databit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Databit.Location = New System.Drawing.Point(6, 70)
        Me.Label_Databit.Name = "Label_Databit"
        Me.Label_Databit.Size = New System.Drawing.Size(91, 19)
        Me.Label_Databit.TabIndex = 227
        Me.Label_Databit.Text = "データビット"
        Me.Label_Databit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ComDatabits", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox3.Location = New System.Drawing.Point(103, 70)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(136, 19)
        Me.TextBox3.TabIndex = 226
        Me.TextBox3.Text = My.MySettings.Default.ComDatabits
        '
        'Label_Speed
        '
        Me.Label_Speed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Speed.Location = New System.Drawing.Point(6, 45)
        Me.Label_Speed.Name = "Label_Speed"
        Me.Label_Speed.Size = New System.Drawing.Size(91, 19)
        Me.Label_Speed.TabIndex = 225
        Me.Label_Speed.Text = "COMスピード"
        Me.Label_Speed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox2
        '
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ComBoudRate", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBox2.Location = New System.Drawing.Point(103, 45)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(136, 19)
        Me.TextBox2.TabIndex = 224
        Me.TextBox2.Text = My.MySettings.Default.ComBoudRate
        '
        'Label_port
        '
        Me.Label_port.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_port.Location = New System.Drawing.Point(6, 20)
        Me.Label_port.Name = "Label_port"
        Me.Label_port.Size = New System.Drawing.Size(91, 19)
        Me.Label_port.TabIndex = 223
        Me.Label_port.Text = "COMポート"
        Me.Label_port.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.rvgray1
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel5, Me.ToolStripLabel6, Me.ToolStripLabel7, Me.閉じる, Me.ToolStripLabel9, Me.保存, Me.ToolStripLabel10, Me.ToolStripLabel8, Me.Title, Me.ToolStripLabel12})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(291, 30)
        Me.MenuStrip2.TabIndex = 230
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
        Me.保存.Text = "設定保存"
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
        Me.Title.Size = New System.Drawing.Size(72, 23)
        Me.Title.Text = " ポート設定 "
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
        'Set通信設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(291, 242)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Set通信設定"
        Me.Text = "ポート設定"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Handshake As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Stopbit As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Parity As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Databit As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Speed As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_port As System.Windows.Forms.Label
    Friend WithEvents ComPort As System.Windows.Forms.ComboBox
End Class
