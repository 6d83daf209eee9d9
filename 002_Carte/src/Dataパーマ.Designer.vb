<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dataパーマ
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dataパーマ))
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.TSL = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.History = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.DeleteOne = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.SameAs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.Syuusei = New System.Windows.Forms.ToolStripButton()
        Me.Theme = New System.Windows.Forms.ToolStripLabel()
        Me.TSR = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.Kinyuu = New System.Windows.Forms.ToolStripButton()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.LB16 = New System.Windows.Forms.Label()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ygray
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSL, Me.ToolStripLabel4, Me.ToolStripLabel6, Me.History, Me.ToolStripLabel9, Me.DeleteOne, Me.ToolStripLabel10, Me.SameAs, Me.ToolStripLabel3, Me.Syuusei, Me.Theme, Me.TSR, Me.ToolStripLabel5, Me.Kinyuu})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(1444, 24)
        Me.MenuStrip2.TabIndex = 111
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'TSL
        '
        Me.TSL.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.TSL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSL.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSL.Enabled = False
        Me.TSL.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TSL.Name = "TSL"
        Me.TSL.Size = New System.Drawing.Size(8, 17)
        Me.TSL.Text = " "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(8, 17)
        Me.ToolStripLabel6.Text = " "
        '
        'History
        '
        Me.History.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.History.AutoSize = False
        Me.History.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.History.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.History.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.History.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.History.Image = CType(resources.GetObject("History.Image"), System.Drawing.Image)
        Me.History.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.History.Name = "History"
        Me.History.Size = New System.Drawing.Size(35, 17)
        Me.History.Text = "1-5"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(8, 17)
        Me.ToolStripLabel9.Text = " "
        '
        'DeleteOne
        '
        Me.DeleteOne.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.DeleteOne.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.DeleteOne.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DeleteOne.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DeleteOne.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DeleteOne.Image = CType(resources.GetObject("DeleteOne.Image"), System.Drawing.Image)
        Me.DeleteOne.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteOne.Name = "DeleteOne"
        Me.DeleteOne.Size = New System.Drawing.Size(35, 17)
        Me.DeleteOne.Text = "削除"
        Me.DeleteOne.ToolTipText = "データを一つ削除します"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(8, 17)
        Me.ToolStripLabel10.Text = " "
        '
        'SameAs
        '
        Me.SameAs.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.SameAs.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.SameAs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SameAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SameAs.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SameAs.Image = CType(resources.GetObject("SameAs.Image"), System.Drawing.Image)
        Me.SameAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SameAs.Name = "SameAs"
        Me.SameAs.Size = New System.Drawing.Size(32, 17)
        Me.SameAs.Text = "同じ"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(8, 17)
        Me.ToolStripLabel3.Text = " "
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
        '
        'Theme
        '
        Me.Theme.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Theme.Name = "Theme"
        Me.Theme.Size = New System.Drawing.Size(37, 17)
        Me.Theme.Text = "パーマ"
        '
        'TSR
        '
        Me.TSR.BackgroundImage = My.Resources.Resources.pgray_rev
        Me.TSR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TSR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSR.Enabled = False
        Me.TSR.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TSR.Name = "TSR"
        Me.TSR.Size = New System.Drawing.Size(8, 17)
        Me.TSR.Text = " "
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(8, 17)
        Me.ToolStripLabel5.Text = " "
        '
        'Kinyuu
        '
        Me.Kinyuu.AutoSize = False
        Me.Kinyuu.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.Kinyuu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Kinyuu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Kinyuu.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Kinyuu.Image = CType(resources.GetObject("Kinyuu.Image"), System.Drawing.Image)
        Me.Kinyuu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Kinyuu.Name = "Kinyuu"
        Me.Kinyuu.Size = New System.Drawing.Size(35, 17)
        Me.Kinyuu.Text = "記入"
        '
        'LB15
        '
        Me.LB15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB15.Location = New System.Drawing.Point(0, 73)
        Me.LB15.Name = "LB15"
        Me.LB15.Size = New System.Drawing.Size(53, 12)
        Me.LB15.TabIndex = 253
        Me.LB15.Visible = False
        '
        'LB14
        '
        Me.LB14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB14.Location = New System.Drawing.Point(0, 61)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(53, 12)
        Me.LB14.TabIndex = 252
        Me.LB14.Visible = False
        '
        'LB13
        '
        Me.LB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB13.Location = New System.Drawing.Point(0, 48)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(53, 12)
        Me.LB13.TabIndex = 251
        Me.LB13.Visible = False
        '
        'LB12
        '
        Me.LB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB12.Location = New System.Drawing.Point(0, 36)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(53, 12)
        Me.LB12.TabIndex = 250
        Me.LB12.Visible = False
        '
        'LB11
        '
        Me.LB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB11.Location = New System.Drawing.Point(0, 24)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(53, 12)
        Me.LB11.TabIndex = 249
        Me.LB11.Visible = False
        '
        'LB16
        '
        Me.LB16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB16.Location = New System.Drawing.Point(0, 85)
        Me.LB16.Name = "LB16"
        Me.LB16.Size = New System.Drawing.Size(53, 12)
        Me.LB16.TabIndex = 254
        Me.LB16.Visible = False
        '
        'Dataパーマ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(1444, 570)
        Me.ControlBox = False
        Me.Controls.Add(Me.LB16)
        Me.Controls.Add(Me.LB15)
        Me.Controls.Add(Me.LB14)
        Me.Controls.Add(Me.LB13)
        Me.Controls.Add(Me.LB12)
        Me.Controls.Add(Me.LB11)
        Me.Controls.Add(Me.MenuStrip2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Dataパーマ"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = " パーマ"
        Me.TopMost = True
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DeleteOne As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SameAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Kinyuu As System.Windows.Forms.ToolStripButton
    Friend WithEvents Theme As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSL As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSR As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents History As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Syuusei As System.Windows.Forms.ToolStripButton
    Friend WithEvents 来店間隔 As System.Windows.Forms.Label
    Friend WithEvents LB15 As System.Windows.Forms.Label
    Friend WithEvents LB14 As System.Windows.Forms.Label
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Public WithEvents LB11 As System.Windows.Forms.Label
    Friend WithEvents LB16 As System.Windows.Forms.Label
End Class
