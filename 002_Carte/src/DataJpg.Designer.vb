<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataJpg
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
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.LB8 = New System.Windows.Forms.Label()
        Me.LB9 = New System.Windows.Forms.Label()
        Me.LB10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PB10 = New System.Windows.Forms.PictureBox()
        Me.PB9 = New System.Windows.Forms.PictureBox()
        Me.PB8 = New System.Windows.Forms.PictureBox()
        Me.PB7 = New System.Windows.Forms.PictureBox()
        Me.PB6 = New System.Windows.Forms.PictureBox()
        Me.PB5 = New System.Windows.Forms.PictureBox()
        Me.PB4 = New System.Windows.Forms.PictureBox()
        Me.PB3 = New System.Windows.Forms.PictureBox()
        Me.PB2 = New System.Windows.Forms.PictureBox()
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.UL10 = New System.Windows.Forms.PictureBox()
        Me.UL9 = New System.Windows.Forms.PictureBox()
        Me.UL8 = New System.Windows.Forms.PictureBox()
        Me.UL7 = New System.Windows.Forms.PictureBox()
        Me.UL6 = New System.Windows.Forms.PictureBox()
        Me.UL5 = New System.Windows.Forms.PictureBox()
        Me.UL4 = New System.Windows.Forms.PictureBox()
        Me.UL3 = New System.Windows.Forms.PictureBox()
        Me.UL2 = New System.Windows.Forms.PictureBox()
        Me.UL1 = New System.Windows.Forms.PictureBox()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.Panel1.SuspendLayout()
        CType(Me.PB10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UL10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UL9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UL8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UL5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UL4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Location = New System.Drawing.Point(6, 129)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(25, 12)
        Me.LB1.TabIndex = 123
        Me.LB1.Text = "LB1"
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(60, 129)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(38, 12)
        Me.LB2.TabIndex = 124
        Me.LB2.Text = "Label1"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Location = New System.Drawing.Point(114, 129)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(38, 12)
        Me.LB3.TabIndex = 125
        Me.LB3.Text = "Label2"
        '
        'LB4
        '
        Me.LB4.AutoSize = True
        Me.LB4.Location = New System.Drawing.Point(168, 129)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(38, 12)
        Me.LB4.TabIndex = 126
        Me.LB4.Text = "Label3"
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Location = New System.Drawing.Point(222, 129)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(38, 12)
        Me.LB5.TabIndex = 127
        Me.LB5.Text = "Label4"
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.Location = New System.Drawing.Point(276, 129)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(38, 12)
        Me.LB6.TabIndex = 128
        Me.LB6.Text = "Label5"
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.Location = New System.Drawing.Point(330, 129)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(38, 12)
        Me.LB7.TabIndex = 129
        Me.LB7.Text = "Label6"
        '
        'LB8
        '
        Me.LB8.AutoSize = True
        Me.LB8.Location = New System.Drawing.Point(384, 129)
        Me.LB8.Name = "LB8"
        Me.LB8.Size = New System.Drawing.Size(38, 12)
        Me.LB8.TabIndex = 130
        Me.LB8.Text = "Label7"
        '
        'LB9
        '
        Me.LB9.AutoSize = True
        Me.LB9.Location = New System.Drawing.Point(438, 129)
        Me.LB9.Name = "LB9"
        Me.LB9.Size = New System.Drawing.Size(38, 12)
        Me.LB9.TabIndex = 131
        Me.LB9.Text = "Label8"
        '
        'LB10
        '
        Me.LB10.AutoSize = True
        Me.LB10.Location = New System.Drawing.Point(492, 129)
        Me.LB10.Name = "LB10"
        Me.LB10.Size = New System.Drawing.Size(38, 12)
        Me.LB10.TabIndex = 132
        Me.LB10.Text = "Label9"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.PB10)
        Me.Panel1.Controls.Add(Me.PB9)
        Me.Panel1.Controls.Add(Me.PB8)
        Me.Panel1.Controls.Add(Me.PB7)
        Me.Panel1.Controls.Add(Me.PB6)
        Me.Panel1.Controls.Add(Me.PB5)
        Me.Panel1.Controls.Add(Me.PB4)
        Me.Panel1.Controls.Add(Me.PB3)
        Me.Panel1.Controls.Add(Me.PB2)
        Me.Panel1.Controls.Add(Me.PB1)
        Me.Panel1.Controls.Add(Me.UL10)
        Me.Panel1.Controls.Add(Me.UL9)
        Me.Panel1.Controls.Add(Me.UL8)
        Me.Panel1.Controls.Add(Me.UL7)
        Me.Panel1.Controls.Add(Me.UL6)
        Me.Panel1.Controls.Add(Me.UL5)
        Me.Panel1.Controls.Add(Me.UL4)
        Me.Panel1.Controls.Add(Me.UL3)
        Me.Panel1.Controls.Add(Me.UL2)
        Me.Panel1.Controls.Add(Me.UL1)
        Me.Panel1.Location = New System.Drawing.Point(0, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(550, 52)
        Me.Panel1.TabIndex = 133
        '
        'PB10
        '
        Me.PB10.BackColor = System.Drawing.Color.FloralWhite
        Me.PB10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB10.Location = New System.Drawing.Point(493, 3)
        Me.PB10.Name = "PB10"
        Me.PB10.Size = New System.Drawing.Size(50, 50)
        Me.PB10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB10.TabIndex = 131
        Me.PB10.TabStop = False
        '
        'PB9
        '
        Me.PB9.BackColor = System.Drawing.Color.FloralWhite
        Me.PB9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB9.Location = New System.Drawing.Point(439, 3)
        Me.PB9.Name = "PB9"
        Me.PB9.Size = New System.Drawing.Size(50, 50)
        Me.PB9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB9.TabIndex = 130
        Me.PB9.TabStop = False
        '
        'PB8
        '
        Me.PB8.BackColor = System.Drawing.Color.FloralWhite
        Me.PB8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB8.Location = New System.Drawing.Point(385, 3)
        Me.PB8.Name = "PB8"
        Me.PB8.Size = New System.Drawing.Size(50, 50)
        Me.PB8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB8.TabIndex = 129
        Me.PB8.TabStop = False
        '
        'PB7
        '
        Me.PB7.BackColor = System.Drawing.Color.FloralWhite
        Me.PB7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB7.Location = New System.Drawing.Point(331, 3)
        Me.PB7.Name = "PB7"
        Me.PB7.Size = New System.Drawing.Size(50, 50)
        Me.PB7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB7.TabIndex = 128
        Me.PB7.TabStop = False
        '
        'PB6
        '
        Me.PB6.BackColor = System.Drawing.Color.FloralWhite
        Me.PB6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB6.Location = New System.Drawing.Point(277, 3)
        Me.PB6.Name = "PB6"
        Me.PB6.Size = New System.Drawing.Size(50, 50)
        Me.PB6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB6.TabIndex = 127
        Me.PB6.TabStop = False
        '
        'PB5
        '
        Me.PB5.BackColor = System.Drawing.Color.FloralWhite
        Me.PB5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB5.Location = New System.Drawing.Point(223, 3)
        Me.PB5.Name = "PB5"
        Me.PB5.Size = New System.Drawing.Size(50, 50)
        Me.PB5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB5.TabIndex = 126
        Me.PB5.TabStop = False
        '
        'PB4
        '
        Me.PB4.BackColor = System.Drawing.Color.FloralWhite
        Me.PB4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB4.Location = New System.Drawing.Point(169, 3)
        Me.PB4.Name = "PB4"
        Me.PB4.Size = New System.Drawing.Size(50, 50)
        Me.PB4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB4.TabIndex = 125
        Me.PB4.TabStop = False
        '
        'PB3
        '
        Me.PB3.BackColor = System.Drawing.Color.FloralWhite
        Me.PB3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB3.Location = New System.Drawing.Point(115, 3)
        Me.PB3.Name = "PB3"
        Me.PB3.Size = New System.Drawing.Size(50, 50)
        Me.PB3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB3.TabIndex = 124
        Me.PB3.TabStop = False
        '
        'PB2
        '
        Me.PB2.BackColor = System.Drawing.Color.FloralWhite
        Me.PB2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB2.Location = New System.Drawing.Point(61, 3)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(50, 50)
        Me.PB2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB2.TabIndex = 123
        Me.PB2.TabStop = False
        '
        'PB1
        '
        Me.PB1.BackColor = System.Drawing.Color.FloralWhite
        Me.PB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PB1.Location = New System.Drawing.Point(7, 3)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(50, 50)
        Me.PB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB1.TabIndex = 122
        Me.PB1.TabStop = False
        '
        'UL10
        '
        Me.UL10.BackColor = System.Drawing.Color.Transparent
        Me.UL10.Location = New System.Drawing.Point(494, 48)
        Me.UL10.Name = "UL10"
        Me.UL10.Size = New System.Drawing.Size(45, 5)
        Me.UL10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.UL10.TabIndex = 132
        Me.UL10.TabStop = False
        '
        'UL9
        '
        Me.UL9.BackColor = System.Drawing.Color.Transparent
        Me.UL9.Location = New System.Drawing.Point(440, 48)
        Me.UL9.Name = "UL9"
        Me.UL9.Size = New System.Drawing.Size(45, 5)
        Me.UL9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.UL9.TabIndex = 138
        Me.UL9.TabStop = False
        '
        'UL8
        '
        Me.UL8.BackColor = System.Drawing.Color.Transparent
        Me.UL8.Location = New System.Drawing.Point(386, 48)
        Me.UL8.Name = "UL8"
        Me.UL8.Size = New System.Drawing.Size(45, 5)
        Me.UL8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.UL8.TabIndex = 137
        Me.UL8.TabStop = False
        '
        'UL7
        '
        Me.UL7.BackColor = System.Drawing.Color.Transparent
        Me.UL7.Location = New System.Drawing.Point(332, 48)
        Me.UL7.Name = "UL7"
        Me.UL7.Size = New System.Drawing.Size(45, 5)
        Me.UL7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.UL7.TabIndex = 134
        Me.UL7.TabStop = False
        '
        'UL6
        '
        Me.UL6.BackColor = System.Drawing.Color.Transparent
        Me.UL6.Location = New System.Drawing.Point(278, 48)
        Me.UL6.Name = "UL6"
        Me.UL6.Size = New System.Drawing.Size(45, 5)
        Me.UL6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.UL6.TabIndex = 134
        Me.UL6.TabStop = False
        '
        'UL5
        '
        Me.UL5.BackColor = System.Drawing.Color.Transparent
        Me.UL5.Location = New System.Drawing.Point(224, 48)
        Me.UL5.Name = "UL5"
        Me.UL5.Size = New System.Drawing.Size(45, 5)
        Me.UL5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.UL5.TabIndex = 134
        Me.UL5.TabStop = False
        '
        'UL4
        '
        Me.UL4.BackColor = System.Drawing.Color.Transparent
        Me.UL4.Location = New System.Drawing.Point(170, 48)
        Me.UL4.Name = "UL4"
        Me.UL4.Size = New System.Drawing.Size(45, 5)
        Me.UL4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.UL4.TabIndex = 136
        Me.UL4.TabStop = False
        '
        'UL3
        '
        Me.UL3.BackColor = System.Drawing.Color.Transparent
        Me.UL3.Location = New System.Drawing.Point(116, 48)
        Me.UL3.Name = "UL3"
        Me.UL3.Size = New System.Drawing.Size(45, 5)
        Me.UL3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.UL3.TabIndex = 135
        Me.UL3.TabStop = False
        '
        'UL2
        '
        Me.UL2.BackColor = System.Drawing.Color.Transparent
        Me.UL2.Location = New System.Drawing.Point(62, 48)
        Me.UL2.Name = "UL2"
        Me.UL2.Size = New System.Drawing.Size(45, 5)
        Me.UL2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.UL2.TabIndex = 134
        Me.UL2.TabStop = False
        '
        'UL1
        '
        Me.UL1.BackColor = System.Drawing.Color.Transparent
        Me.UL1.Location = New System.Drawing.Point(8, 48)
        Me.UL1.Name = "UL1"
        Me.UL1.Size = New System.Drawing.Size(45, 5)
        Me.UL1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.UL1.TabIndex = 133
        Me.UL1.TabStop = False
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel8.Enabled = False
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel8.Text = " "
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(58, 17)
        Me.Title.Text = "　画　像　"
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel11.Enabled = False
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel11.Text = " "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(0, 17)
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ygray
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel8, Me.Title, Me.ToolStripLabel11, Me.ToolStripLabel4})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(550, 24)
        Me.MenuStrip2.TabIndex = 111
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'DataJpg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(550, 75)
        Me.Controls.Add(Me.LB10)
        Me.Controls.Add(Me.LB9)
        Me.Controls.Add(Me.LB8)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DataJpg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        CType(Me.PB10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UL10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UL9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UL8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UL7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UL6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UL5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UL4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UL3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents LB8 As System.Windows.Forms.Label
    Friend WithEvents LB9 As System.Windows.Forms.Label
    Friend WithEvents LB10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PB10 As System.Windows.Forms.PictureBox
    Friend WithEvents PB9 As System.Windows.Forms.PictureBox
    Friend WithEvents PB8 As System.Windows.Forms.PictureBox
    Friend WithEvents PB7 As System.Windows.Forms.PictureBox
    Friend WithEvents PB6 As System.Windows.Forms.PictureBox
    Friend WithEvents PB5 As System.Windows.Forms.PictureBox
    Friend WithEvents PB4 As System.Windows.Forms.PictureBox
    Friend WithEvents PB3 As System.Windows.Forms.PictureBox
    Friend WithEvents PB2 As System.Windows.Forms.PictureBox
    Friend WithEvents PB1 As System.Windows.Forms.PictureBox
    Friend WithEvents UL9 As System.Windows.Forms.PictureBox
    Friend WithEvents UL8 As System.Windows.Forms.PictureBox
    Friend WithEvents UL7 As System.Windows.Forms.PictureBox
    Friend WithEvents UL6 As System.Windows.Forms.PictureBox
    Friend WithEvents UL5 As System.Windows.Forms.PictureBox
    Friend WithEvents UL4 As System.Windows.Forms.PictureBox
    Friend WithEvents UL3 As System.Windows.Forms.PictureBox
    Friend WithEvents UL2 As System.Windows.Forms.PictureBox
    Friend WithEvents UL1 As System.Windows.Forms.PictureBox
    Friend WithEvents UL10 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip

End Class
