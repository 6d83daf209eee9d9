<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setカード印字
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setカード印字))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.NamaeFont = New System.Windows.Forms.Button()
        Me.NumFont = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PrnPosY = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PrnPosX = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.M_Right = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.M_Left = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.M_Top = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.M_Buttom = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Namae = New System.Windows.Forms.Label()
        Me.Num = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NamePos = New System.Windows.Forms.VScrollBar()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.プリンタ設定 = New System.Windows.Forms.Panel()
        Me.prnPaper = New System.Windows.Forms.ComboBox()
        Me.P_Dialog = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.prnName = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.NamePosH = New System.Windows.Forms.HScrollBar()
        Me.DrawImageEnabled = New System.Windows.Forms.Label()
        Me.PureView = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.プリンタ設定.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.NamaeFont)
        Me.GroupBox4.Controls.Add(Me.NumFont)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 116)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(91, 83)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "フォントの設定"
        '
        'NamaeFont
        '
        Me.NamaeFont.Location = New System.Drawing.Point(8, 48)
        Me.NamaeFont.Name = "NamaeFont"
        Me.NamaeFont.Size = New System.Drawing.Size(75, 23)
        Me.NamaeFont.TabIndex = 8
        Me.NamaeFont.Text = "名　前"
        Me.NamaeFont.UseVisualStyleBackColor = True
        '
        'NumFont
        '
        Me.NumFont.Location = New System.Drawing.Point(8, 19)
        Me.NumFont.Name = "NumFont"
        Me.NumFont.Size = New System.Drawing.Size(75, 23)
        Me.NumFont.TabIndex = 7
        Me.NumFont.Text = "番　号"
        Me.NumFont.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.PrnPosY)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.PrnPosX)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 205)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(91, 76)
        Me.GroupBox2.TabIndex = 35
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
        Me.PrnPosY.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Card_PosY", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PrnPosY.Location = New System.Drawing.Point(34, 21)
        Me.PrnPosY.Name = "PrnPosY"
        Me.PrnPosY.Size = New System.Drawing.Size(20, 19)
        Me.PrnPosY.TabIndex = 17
        Me.PrnPosY.Text = My.MySettings.Default.Card_PosY
        Me.PrnPosY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.PrnPosX.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Card_PosX", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.PrnPosX.Location = New System.Drawing.Point(34, 46)
        Me.PrnPosX.Name = "PrnPosX"
        Me.PrnPosX.Size = New System.Drawing.Size(20, 19)
        Me.PrnPosX.TabIndex = 14
        Me.PrnPosX.Text = My.MySettings.Default.Card_PosX
        Me.PrnPosX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.M_Right)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.M_Left)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.M_Top)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.M_Buttom)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 287)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(91, 126)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "マージン調整"
        '
        'M_Right
        '
        Me.M_Right.Location = New System.Drawing.Point(25, 68)
        Me.M_Right.Name = "M_Right"
        Me.M_Right.Size = New System.Drawing.Size(34, 19)
        Me.M_Right.TabIndex = 23
        Me.M_Right.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'M_Left
        '
        Me.M_Left.Location = New System.Drawing.Point(25, 44)
        Me.M_Left.Name = "M_Left"
        Me.M_Left.Size = New System.Drawing.Size(34, 19)
        Me.M_Left.TabIndex = 20
        Me.M_Left.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'M_Top
        '
        Me.M_Top.Location = New System.Drawing.Point(25, 21)
        Me.M_Top.Name = "M_Top"
        Me.M_Top.Size = New System.Drawing.Size(34, 19)
        Me.M_Top.TabIndex = 17
        Me.M_Top.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'M_Buttom
        '
        Me.M_Buttom.Location = New System.Drawing.Point(25, 92)
        Me.M_Buttom.Name = "M_Buttom"
        Me.M_Buttom.Size = New System.Drawing.Size(34, 19)
        Me.M_Buttom.TabIndex = 14
        Me.M_Buttom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        'Namae
        '
        Me.Namae.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Namae.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Namae.Location = New System.Drawing.Point(243, 87)
        Me.Namae.Name = "Namae"
        Me.Namae.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Namae.Size = New System.Drawing.Size(203, 23)
        Me.Namae.TabIndex = 37
        Me.Namae.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Namae.Visible = False
        '
        'Num
        '
        Me.Num.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Num.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Num.Location = New System.Drawing.Point(131, 87)
        Me.Num.Name = "Num"
        Me.Num.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Num.Size = New System.Drawing.Size(106, 23)
        Me.Num.TabIndex = 38
        Me.Num.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Num.Visible = False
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
        'NamePos
        '
        Me.NamePos.Location = New System.Drawing.Point(521, 106)
        Me.NamePos.Name = "NamePos"
        Me.NamePos.Size = New System.Drawing.Size(17, 810)
        Me.NamePos.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.NamePos, "番号と名前の印刷位置を設定します。")
        Me.NamePos.Value = 20
        '
        'PageSetupDialog1
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(131, 113)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(387, 803)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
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
        Me.プリンタ設定.Location = New System.Drawing.Point(134, 3)
        Me.プリンタ設定.Name = "プリンタ設定"
        Me.プリンタ設定.Size = New System.Drawing.Size(312, 80)
        Me.プリンタ設定.TabIndex = 165
        '
        'prnPaper
        '
        Me.prnPaper.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Card_prn_Paper", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.prnPaper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prnPaper.FormattingEnabled = True
        Me.prnPaper.Location = New System.Drawing.Point(47, 27)
        Me.prnPaper.Name = "prnPaper"
        Me.prnPaper.Size = New System.Drawing.Size(258, 20)
        Me.prnPaper.TabIndex = 165
        Me.prnPaper.Text = My.MySettings.Default.Card_prn_Paper
        '
        'P_Dialog
        '
        Me.P_Dialog.Location = New System.Drawing.Point(9, 51)
        Me.P_Dialog.Name = "P_Dialog"
        Me.P_Dialog.Size = New System.Drawing.Size(296, 23)
        Me.P_Dialog.TabIndex = 164
        Me.P_Dialog.Text = "プリンタ詳細設定"
        Me.P_Dialog.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(3, 6)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(38, 12)
        Me.Label58.TabIndex = 163
        Me.Label58.Text = "プリンタ"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prnName
        '
        Me.prnName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Card_prn_Name", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.prnName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prnName.FormattingEnabled = True
        Me.prnName.Location = New System.Drawing.Point(47, 3)
        Me.prnName.Name = "prnName"
        Me.prnName.Size = New System.Drawing.Size(258, 20)
        Me.prnName.TabIndex = 162
        Me.prnName.Text = My.MySettings.Default.Card_prn_Name
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(7, 31)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 12)
        Me.Label59.TabIndex = 161
        Me.Label59.Text = "用紙"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NamePosH
        '
        Me.NamePosH.Location = New System.Drawing.Point(134, 91)
        Me.NamePosH.Name = "NamePosH"
        Me.NamePosH.Size = New System.Drawing.Size(404, 17)
        Me.NamePosH.TabIndex = 166
        '
        'DrawImageEnabled
        '
        Me.DrawImageEnabled.AutoSize = True
        Me.DrawImageEnabled.Enabled = False
        Me.DrawImageEnabled.Location = New System.Drawing.Point(544, 86)
        Me.DrawImageEnabled.Name = "DrawImageEnabled"
        Me.DrawImageEnabled.Size = New System.Drawing.Size(101, 12)
        Me.DrawImageEnabled.TabIndex = 167
        Me.DrawImageEnabled.Text = "DrawImageEnabled"
        Me.DrawImageEnabled.Visible = False
        '
        'PureView
        '
        Me.PureView.Location = New System.Drawing.Point(452, 3)
        Me.PureView.Name = "PureView"
        Me.PureView.Size = New System.Drawing.Size(86, 80)
        Me.PureView.TabIndex = 168
        Me.PureView.Text = "番号、氏名をカードに印刷"
        Me.PureView.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(60, 95)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 12)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "mm"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'setカード印字
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(559, 865)
        Me.Controls.Add(Me.PureView)
        Me.Controls.Add(Me.DrawImageEnabled)
        Me.Controls.Add(Me.NamePosH)
        Me.Controls.Add(Me.プリンタ設定)
        Me.Controls.Add(Me.NamePos)
        Me.Controls.Add(Me.Num)
        Me.Controls.Add(Me.Namae)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "setカード印字"
        Me.Text = "カード印字"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.プリンタ設定.ResumeLayout(False)
        Me.プリンタ設定.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NamaeFont As System.Windows.Forms.Button
    Friend WithEvents NumFont As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PrnPosY As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PrnPosX As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents M_Right As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents M_Left As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents M_Top As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents M_Buttom As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Namae As System.Windows.Forms.Label
    Friend WithEvents Num As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents NamePos As VScrollBar
    Friend WithEvents プリンタ設定 As Panel
    Friend WithEvents prnPaper As ComboBox
    Friend WithEvents P_Dialog As Button
    Friend WithEvents Label58 As Label
    Friend WithEvents prnName As ComboBox
    Friend WithEvents Label59 As Label
    Friend WithEvents NamePosH As HScrollBar
    Friend WithEvents DrawImageEnabled As Label
    Friend WithEvents PureView As Button
    Friend WithEvents Label19 As Label
End Class
