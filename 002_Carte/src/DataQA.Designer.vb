<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataQA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataQA))
        Me.Q1 = New System.Windows.Forms.TextBox()
        Me.A1 = New System.Windows.Forms.TextBox()
        Me.A2 = New System.Windows.Forms.TextBox()
        Me.Q2 = New System.Windows.Forms.TextBox()
        Me.A4 = New System.Windows.Forms.TextBox()
        Me.Q4 = New System.Windows.Forms.TextBox()
        Me.A3 = New System.Windows.Forms.TextBox()
        Me.Q3 = New System.Windows.Forms.TextBox()
        Me.A6 = New System.Windows.Forms.TextBox()
        Me.Q6 = New System.Windows.Forms.TextBox()
        Me.A5 = New System.Windows.Forms.TextBox()
        Me.Q5 = New System.Windows.Forms.TextBox()
        Me.A8 = New System.Windows.Forms.TextBox()
        Me.Q8 = New System.Windows.Forms.TextBox()
        Me.A7 = New System.Windows.Forms.TextBox()
        Me.Q7 = New System.Windows.Forms.TextBox()
        Me.A10 = New System.Windows.Forms.TextBox()
        Me.Q10 = New System.Windows.Forms.TextBox()
        Me.A9 = New System.Windows.Forms.TextBox()
        Me.Q9 = New System.Windows.Forms.TextBox()
        Me.InpNo = New System.Windows.Forms.Label()
        Me.Kouho = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Q1
        '
        Me.Q1.BackColor = System.Drawing.Color.LightYellow
        Me.Q1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Q1.Location = New System.Drawing.Point(12, 30)
        Me.Q1.Name = "Q1"
        Me.Q1.Size = New System.Drawing.Size(273, 19)
        Me.Q1.TabIndex = 121
        '
        'A1
        '
        Me.A1.BackColor = System.Drawing.Color.OldLace
        Me.A1.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.A1.Location = New System.Drawing.Point(176, 48)
        Me.A1.Name = "A1"
        Me.A1.Size = New System.Drawing.Size(273, 19)
        Me.A1.TabIndex = 122
        '
        'A2
        '
        Me.A2.BackColor = System.Drawing.Color.AntiqueWhite
        Me.A2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.A2.Location = New System.Drawing.Point(176, 87)
        Me.A2.Name = "A2"
        Me.A2.Size = New System.Drawing.Size(273, 19)
        Me.A2.TabIndex = 135
        '
        'Q2
        '
        Me.Q2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Q2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Q2.Location = New System.Drawing.Point(12, 69)
        Me.Q2.Name = "Q2"
        Me.Q2.Size = New System.Drawing.Size(273, 19)
        Me.Q2.TabIndex = 134
        '
        'A4
        '
        Me.A4.BackColor = System.Drawing.Color.AntiqueWhite
        Me.A4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.A4.Location = New System.Drawing.Point(176, 163)
        Me.A4.Name = "A4"
        Me.A4.Size = New System.Drawing.Size(273, 19)
        Me.A4.TabIndex = 139
        '
        'Q4
        '
        Me.Q4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Q4.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Q4.Location = New System.Drawing.Point(12, 145)
        Me.Q4.Name = "Q4"
        Me.Q4.Size = New System.Drawing.Size(273, 19)
        Me.Q4.TabIndex = 138
        '
        'A3
        '
        Me.A3.BackColor = System.Drawing.Color.OldLace
        Me.A3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.A3.Location = New System.Drawing.Point(176, 125)
        Me.A3.Name = "A3"
        Me.A3.Size = New System.Drawing.Size(273, 19)
        Me.A3.TabIndex = 137
        '
        'Q3
        '
        Me.Q3.BackColor = System.Drawing.Color.LightYellow
        Me.Q3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Q3.Location = New System.Drawing.Point(12, 107)
        Me.Q3.Name = "Q3"
        Me.Q3.Size = New System.Drawing.Size(273, 19)
        Me.Q3.TabIndex = 136
        '
        'A6
        '
        Me.A6.BackColor = System.Drawing.Color.AntiqueWhite
        Me.A6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.A6.Location = New System.Drawing.Point(176, 239)
        Me.A6.Name = "A6"
        Me.A6.Size = New System.Drawing.Size(273, 19)
        Me.A6.TabIndex = 143
        '
        'Q6
        '
        Me.Q6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Q6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Q6.Location = New System.Drawing.Point(12, 221)
        Me.Q6.Name = "Q6"
        Me.Q6.Size = New System.Drawing.Size(273, 19)
        Me.Q6.TabIndex = 142
        '
        'A5
        '
        Me.A5.BackColor = System.Drawing.Color.OldLace
        Me.A5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.A5.Location = New System.Drawing.Point(176, 201)
        Me.A5.Name = "A5"
        Me.A5.Size = New System.Drawing.Size(273, 19)
        Me.A5.TabIndex = 141
        '
        'Q5
        '
        Me.Q5.BackColor = System.Drawing.Color.LightYellow
        Me.Q5.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Q5.Location = New System.Drawing.Point(12, 183)
        Me.Q5.Name = "Q5"
        Me.Q5.Size = New System.Drawing.Size(273, 19)
        Me.Q5.TabIndex = 140
        '
        'A8
        '
        Me.A8.BackColor = System.Drawing.Color.AntiqueWhite
        Me.A8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.A8.Location = New System.Drawing.Point(176, 317)
        Me.A8.Name = "A8"
        Me.A8.Size = New System.Drawing.Size(273, 19)
        Me.A8.TabIndex = 147
        '
        'Q8
        '
        Me.Q8.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Q8.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Q8.Location = New System.Drawing.Point(12, 298)
        Me.Q8.Name = "Q8"
        Me.Q8.Size = New System.Drawing.Size(273, 19)
        Me.Q8.TabIndex = 146
        '
        'A7
        '
        Me.A7.BackColor = System.Drawing.Color.OldLace
        Me.A7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.A7.Location = New System.Drawing.Point(176, 278)
        Me.A7.Name = "A7"
        Me.A7.Size = New System.Drawing.Size(273, 19)
        Me.A7.TabIndex = 145
        '
        'Q7
        '
        Me.Q7.BackColor = System.Drawing.Color.LightYellow
        Me.Q7.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Q7.Location = New System.Drawing.Point(12, 260)
        Me.Q7.Name = "Q7"
        Me.Q7.Size = New System.Drawing.Size(273, 19)
        Me.Q7.TabIndex = 144
        '
        'A10
        '
        Me.A10.BackColor = System.Drawing.Color.AntiqueWhite
        Me.A10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.A10.Location = New System.Drawing.Point(176, 394)
        Me.A10.Name = "A10"
        Me.A10.Size = New System.Drawing.Size(273, 19)
        Me.A10.TabIndex = 151
        '
        'Q10
        '
        Me.Q10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Q10.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Q10.Location = New System.Drawing.Point(12, 375)
        Me.Q10.Name = "Q10"
        Me.Q10.Size = New System.Drawing.Size(273, 19)
        Me.Q10.TabIndex = 150
        '
        'A9
        '
        Me.A9.BackColor = System.Drawing.Color.OldLace
        Me.A9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.A9.Location = New System.Drawing.Point(176, 355)
        Me.A9.Name = "A9"
        Me.A9.Size = New System.Drawing.Size(273, 19)
        Me.A9.TabIndex = 149
        '
        'Q9
        '
        Me.Q9.BackColor = System.Drawing.Color.LightYellow
        Me.Q9.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Q9.Location = New System.Drawing.Point(12, 337)
        Me.Q9.Name = "Q9"
        Me.Q9.Size = New System.Drawing.Size(273, 19)
        Me.Q9.TabIndex = 148
        '
        'InpNo
        '
        Me.InpNo.AutoSize = True
        Me.InpNo.Location = New System.Drawing.Point(-2, 453)
        Me.InpNo.Name = "InpNo"
        Me.InpNo.Size = New System.Drawing.Size(34, 12)
        Me.InpNo.TabIndex = 152
        Me.InpNo.Text = "InpNo"
        Me.InpNo.Visible = False
        '
        'Kouho
        '
        Me.Kouho.AutoSize = True
        Me.Kouho.Location = New System.Drawing.Point(38, 453)
        Me.Kouho.Name = "Kouho"
        Me.Kouho.Size = New System.Drawing.Size(272, 12)
        Me.Kouho.TabIndex = 153
        Me.Kouho.Text = "テキストのtext_changedで候補表示を有効にするかどうか"
        Me.Kouho.Visible = False
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ygray
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripLabel4, Me.ToolStripLabel5, Me.ToolStripButton1, Me.ToolStripLabel6, Me.Title, Me.ToolStripLabel1, Me.ToolStripLabel10, Me.ToolStripLabel9})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(460, 24)
        Me.MenuStrip2.TabIndex = 120
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel2.Enabled = False
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel2.Text = " "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel5.Text = " "
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Font = New System.Drawing.Font("Marlett", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 17)
        Me.ToolStripButton1.Text = ChrW(&HF076)
        Me.ToolStripButton1.Visible = False
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel6.Text = " "
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(41, 17)
        Me.Title.Text = " Q&&A "
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.Enabled = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel1.Text = " "
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel10.Text = " "
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel9.Text = " "
        '
        'DataQA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(460, 425)
        Me.Controls.Add(Me.Kouho)
        Me.Controls.Add(Me.InpNo)
        Me.Controls.Add(Me.A10)
        Me.Controls.Add(Me.Q10)
        Me.Controls.Add(Me.A9)
        Me.Controls.Add(Me.Q9)
        Me.Controls.Add(Me.A8)
        Me.Controls.Add(Me.Q8)
        Me.Controls.Add(Me.A7)
        Me.Controls.Add(Me.Q7)
        Me.Controls.Add(Me.A6)
        Me.Controls.Add(Me.Q6)
        Me.Controls.Add(Me.A5)
        Me.Controls.Add(Me.Q5)
        Me.Controls.Add(Me.A4)
        Me.Controls.Add(Me.Q4)
        Me.Controls.Add(Me.A3)
        Me.Controls.Add(Me.Q3)
        Me.Controls.Add(Me.A2)
        Me.Controls.Add(Me.Q2)
        Me.Controls.Add(Me.A1)
        Me.Controls.Add(Me.Q1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DataQA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Q1 As System.Windows.Forms.TextBox
    Friend WithEvents A1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents A2 As System.Windows.Forms.TextBox
    Friend WithEvents Q2 As System.Windows.Forms.TextBox
    Friend WithEvents A4 As System.Windows.Forms.TextBox
    Friend WithEvents Q4 As System.Windows.Forms.TextBox
    Friend WithEvents A3 As System.Windows.Forms.TextBox
    Friend WithEvents Q3 As System.Windows.Forms.TextBox
    Friend WithEvents A6 As System.Windows.Forms.TextBox
    Friend WithEvents Q6 As System.Windows.Forms.TextBox
    Friend WithEvents A5 As System.Windows.Forms.TextBox
    Friend WithEvents Q5 As System.Windows.Forms.TextBox
    Friend WithEvents A8 As System.Windows.Forms.TextBox
    Friend WithEvents Q8 As System.Windows.Forms.TextBox
    Friend WithEvents A7 As System.Windows.Forms.TextBox
    Friend WithEvents Q7 As System.Windows.Forms.TextBox
    Friend WithEvents A10 As System.Windows.Forms.TextBox
    Friend WithEvents Q10 As System.Windows.Forms.TextBox
    Friend WithEvents A9 As System.Windows.Forms.TextBox
    Friend WithEvents Q9 As System.Windows.Forms.TextBox
    Friend WithEvents InpNo As System.Windows.Forms.Label
    Friend WithEvents Kouho As System.Windows.Forms.Label
End Class
