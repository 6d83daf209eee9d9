<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataDM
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.種別10 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.日付10 = New System.Windows.Forms.Label()
        Me.種別9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.日付9 = New System.Windows.Forms.Label()
        Me.種別8 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.日付8 = New System.Windows.Forms.Label()
        Me.種別7 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.日付7 = New System.Windows.Forms.Label()
        Me.種別6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.日付6 = New System.Windows.Forms.Label()
        Me.種別5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.日付5 = New System.Windows.Forms.Label()
        Me.種別4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.日付4 = New System.Windows.Forms.Label()
        Me.種別3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.日付3 = New System.Windows.Forms.Label()
        Me.種別2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.日付2 = New System.Windows.Forms.Label()
        Me.種別1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.日付1 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        '種別10
        '
        Me.種別10.BackColor = System.Drawing.Color.FloralWhite
        Me.種別10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別10.ForeColor = System.Drawing.Color.Black
        Me.種別10.Location = New System.Drawing.Point(87, 201)
        Me.種別10.Name = "種別10"
        Me.種別10.Size = New System.Drawing.Size(135, 19)
        Me.種別10.TabIndex = 114
        Me.種別10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FloralWhite
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label28.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label28.Location = New System.Drawing.Point(0, 201)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 19)
        Me.Label28.TabIndex = 113
        Me.Label28.Text = "10"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付10
        '
        Me.日付10.BackColor = System.Drawing.Color.FloralWhite
        Me.日付10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付10.ForeColor = System.Drawing.Color.Black
        Me.日付10.Location = New System.Drawing.Point(20, 201)
        Me.日付10.Name = "日付10"
        Me.日付10.Size = New System.Drawing.Size(67, 19)
        Me.日付10.TabIndex = 112
        Me.日付10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別9
        '
        Me.種別9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別9.ForeColor = System.Drawing.Color.Black
        Me.種別9.Location = New System.Drawing.Point(87, 182)
        Me.種別9.Name = "種別9"
        Me.種別9.Size = New System.Drawing.Size(135, 19)
        Me.種別9.TabIndex = 111
        Me.種別9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FloralWhite
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label25.Location = New System.Drawing.Point(0, 182)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 19)
        Me.Label25.TabIndex = 110
        Me.Label25.Text = "9"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付9
        '
        Me.日付9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付9.ForeColor = System.Drawing.Color.Black
        Me.日付9.Location = New System.Drawing.Point(20, 182)
        Me.日付9.Name = "日付9"
        Me.日付9.Size = New System.Drawing.Size(67, 19)
        Me.日付9.TabIndex = 109
        Me.日付9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別8
        '
        Me.種別8.BackColor = System.Drawing.Color.FloralWhite
        Me.種別8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別8.ForeColor = System.Drawing.Color.Black
        Me.種別8.Location = New System.Drawing.Point(87, 163)
        Me.種別8.Name = "種別8"
        Me.種別8.Size = New System.Drawing.Size(135, 19)
        Me.種別8.TabIndex = 108
        Me.種別8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FloralWhite
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label22.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label22.Location = New System.Drawing.Point(0, 163)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 19)
        Me.Label22.TabIndex = 107
        Me.Label22.Text = "8"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付8
        '
        Me.日付8.BackColor = System.Drawing.Color.FloralWhite
        Me.日付8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付8.ForeColor = System.Drawing.Color.Black
        Me.日付8.Location = New System.Drawing.Point(20, 163)
        Me.日付8.Name = "日付8"
        Me.日付8.Size = New System.Drawing.Size(67, 19)
        Me.日付8.TabIndex = 106
        Me.日付8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別7
        '
        Me.種別7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別7.ForeColor = System.Drawing.Color.Black
        Me.種別7.Location = New System.Drawing.Point(87, 144)
        Me.種別7.Name = "種別7"
        Me.種別7.Size = New System.Drawing.Size(135, 19)
        Me.種別7.TabIndex = 105
        Me.種別7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FloralWhite
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label19.Location = New System.Drawing.Point(0, 144)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 19)
        Me.Label19.TabIndex = 104
        Me.Label19.Text = "7"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付7
        '
        Me.日付7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付7.ForeColor = System.Drawing.Color.Black
        Me.日付7.Location = New System.Drawing.Point(20, 144)
        Me.日付7.Name = "日付7"
        Me.日付7.Size = New System.Drawing.Size(67, 19)
        Me.日付7.TabIndex = 103
        Me.日付7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別6
        '
        Me.種別6.BackColor = System.Drawing.Color.FloralWhite
        Me.種別6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別6.ForeColor = System.Drawing.Color.Black
        Me.種別6.Location = New System.Drawing.Point(87, 125)
        Me.種別6.Name = "種別6"
        Me.種別6.Size = New System.Drawing.Size(135, 19)
        Me.種別6.TabIndex = 102
        Me.種別6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FloralWhite
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(0, 125)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 19)
        Me.Label16.TabIndex = 101
        Me.Label16.Text = "6"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付6
        '
        Me.日付6.BackColor = System.Drawing.Color.FloralWhite
        Me.日付6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付6.ForeColor = System.Drawing.Color.Black
        Me.日付6.Location = New System.Drawing.Point(20, 125)
        Me.日付6.Name = "日付6"
        Me.日付6.Size = New System.Drawing.Size(67, 19)
        Me.日付6.TabIndex = 100
        Me.日付6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別5
        '
        Me.種別5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別5.ForeColor = System.Drawing.Color.Black
        Me.種別5.Location = New System.Drawing.Point(87, 106)
        Me.種別5.Name = "種別5"
        Me.種別5.Size = New System.Drawing.Size(135, 19)
        Me.種別5.TabIndex = 99
        Me.種別5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FloralWhite
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(0, 106)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 19)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "5"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付5
        '
        Me.日付5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付5.ForeColor = System.Drawing.Color.Black
        Me.日付5.Location = New System.Drawing.Point(20, 106)
        Me.日付5.Name = "日付5"
        Me.日付5.Size = New System.Drawing.Size(67, 19)
        Me.日付5.TabIndex = 97
        Me.日付5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別4
        '
        Me.種別4.BackColor = System.Drawing.Color.FloralWhite
        Me.種別4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別4.ForeColor = System.Drawing.Color.Black
        Me.種別4.Location = New System.Drawing.Point(87, 87)
        Me.種別4.Name = "種別4"
        Me.種別4.Size = New System.Drawing.Size(135, 19)
        Me.種別4.TabIndex = 96
        Me.種別4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FloralWhite
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(0, 87)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 19)
        Me.Label9.TabIndex = 95
        Me.Label9.Text = "4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付4
        '
        Me.日付4.BackColor = System.Drawing.Color.FloralWhite
        Me.日付4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付4.ForeColor = System.Drawing.Color.Black
        Me.日付4.Location = New System.Drawing.Point(20, 87)
        Me.日付4.Name = "日付4"
        Me.日付4.Size = New System.Drawing.Size(67, 19)
        Me.日付4.TabIndex = 94
        Me.日付4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別3
        '
        Me.種別3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別3.ForeColor = System.Drawing.Color.Black
        Me.種別3.Location = New System.Drawing.Point(87, 68)
        Me.種別3.Name = "種別3"
        Me.種別3.Size = New System.Drawing.Size(135, 19)
        Me.種別3.TabIndex = 93
        Me.種別3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(0, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 19)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = "3"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付3
        '
        Me.日付3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付3.ForeColor = System.Drawing.Color.Black
        Me.日付3.Location = New System.Drawing.Point(20, 68)
        Me.日付3.Name = "日付3"
        Me.日付3.Size = New System.Drawing.Size(67, 19)
        Me.日付3.TabIndex = 91
        Me.日付3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別2
        '
        Me.種別2.BackColor = System.Drawing.Color.FloralWhite
        Me.種別2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別2.ForeColor = System.Drawing.Color.Black
        Me.種別2.Location = New System.Drawing.Point(87, 49)
        Me.種別2.Name = "種別2"
        Me.種別2.Size = New System.Drawing.Size(135, 19)
        Me.種別2.TabIndex = 90
        Me.種別2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(0, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 19)
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付2
        '
        Me.日付2.BackColor = System.Drawing.Color.FloralWhite
        Me.日付2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付2.ForeColor = System.Drawing.Color.Black
        Me.日付2.Location = New System.Drawing.Point(20, 49)
        Me.日付2.Name = "日付2"
        Me.日付2.Size = New System.Drawing.Size(67, 19)
        Me.日付2.TabIndex = 88
        Me.日付2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '種別1
        '
        Me.種別1.BackColor = System.Drawing.Color.Ivory
        Me.種別1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.種別1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.種別1.ForeColor = System.Drawing.Color.Black
        Me.種別1.Location = New System.Drawing.Point(87, 30)
        Me.種別1.Name = "種別1"
        Me.種別1.Size = New System.Drawing.Size(135, 19)
        Me.種別1.TabIndex = 87
        Me.種別1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FloralWhite
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(0, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 19)
        Me.Label10.TabIndex = 86
        Me.Label10.Text = "1"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付1
        '
        Me.日付1.BackColor = System.Drawing.Color.Ivory
        Me.日付1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付1.ForeColor = System.Drawing.Color.Black
        Me.日付1.Location = New System.Drawing.Point(20, 30)
        Me.日付1.Name = "日付1"
        Me.日付1.Size = New System.Drawing.Size(67, 19)
        Me.日付1.TabIndex = 85
        Me.日付1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.pgray
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel4, Me.ToolStripLabel2, Me.Title, Me.ToolStripLabel1})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(225, 24)
        Me.MenuStrip2.TabIndex = 118
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(0, 17)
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
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(34, 17)
        Me.Title.Text = " DM "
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
        'DataDM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(225, 225)
        Me.ControlBox = False
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.種別10)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.日付10)
        Me.Controls.Add(Me.種別9)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.日付9)
        Me.Controls.Add(Me.種別8)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.日付8)
        Me.Controls.Add(Me.種別7)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.日付7)
        Me.Controls.Add(Me.種別6)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.日付6)
        Me.Controls.Add(Me.種別5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.日付5)
        Me.Controls.Add(Me.種別4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.日付4)
        Me.Controls.Add(Me.種別3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.日付3)
        Me.Controls.Add(Me.種別2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.日付2)
        Me.Controls.Add(Me.種別1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.日付1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DataDM"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = " DM発行履歴"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 種別10 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents 日付10 As System.Windows.Forms.Label
    Friend WithEvents 種別9 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents 日付9 As System.Windows.Forms.Label
    Friend WithEvents 種別8 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents 日付8 As System.Windows.Forms.Label
    Friend WithEvents 種別7 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents 日付7 As System.Windows.Forms.Label
    Friend WithEvents 種別6 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents 日付6 As System.Windows.Forms.Label
    Friend WithEvents 種別5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents 日付5 As System.Windows.Forms.Label
    Friend WithEvents 種別4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents 日付4 As System.Windows.Forms.Label
    Friend WithEvents 種別3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents 日付3 As System.Windows.Forms.Label
    Friend WithEvents 種別2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 日付2 As System.Windows.Forms.Label
    Friend WithEvents 種別1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents 日付1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
