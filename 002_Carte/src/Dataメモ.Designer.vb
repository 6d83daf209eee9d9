<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dataメモ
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
        Me.メモ10 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.日付10 = New System.Windows.Forms.Label()
        Me.メモ9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.日付9 = New System.Windows.Forms.Label()
        Me.メモ8 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.日付8 = New System.Windows.Forms.Label()
        Me.メモ7 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.日付7 = New System.Windows.Forms.Label()
        Me.メモ6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.日付6 = New System.Windows.Forms.Label()
        Me.メモ5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.日付5 = New System.Windows.Forms.Label()
        Me.メモ4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.日付4 = New System.Windows.Forms.Label()
        Me.メモ3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.日付3 = New System.Windows.Forms.Label()
        Me.メモ2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.メモ1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.日付1 = New System.Windows.Forms.Label()
        Me.inpMemo = New System.Windows.Forms.TextBox()
        Me.InpNo = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.inpCLR = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Kouho = New System.Windows.Forms.Label()
        Me.日付2 = New System.Windows.Forms.Label()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'メモ10
        '
        Me.メモ10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ10.ForeColor = System.Drawing.Color.Black
        Me.メモ10.Location = New System.Drawing.Point(92, 198)
        Me.メモ10.Name = "メモ10"
        Me.メモ10.Size = New System.Drawing.Size(457, 19)
        Me.メモ10.TabIndex = 84
        Me.メモ10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label28.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label28.Location = New System.Drawing.Point(6, 198)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 19)
        Me.Label28.TabIndex = 83
        Me.Label28.Text = "10"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付10
        '
        Me.日付10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付10.ForeColor = System.Drawing.Color.Black
        Me.日付10.Location = New System.Drawing.Point(25, 198)
        Me.日付10.Name = "日付10"
        Me.日付10.Size = New System.Drawing.Size(67, 19)
        Me.日付10.TabIndex = 82
        Me.日付10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ9
        '
        Me.メモ9.BackColor = System.Drawing.Color.FloralWhite
        Me.メモ9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ9.ForeColor = System.Drawing.Color.Black
        Me.メモ9.Location = New System.Drawing.Point(92, 179)
        Me.メモ9.Name = "メモ9"
        Me.メモ9.Size = New System.Drawing.Size(457, 19)
        Me.メモ9.TabIndex = 81
        Me.メモ9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FloralWhite
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label25.Location = New System.Drawing.Point(6, 179)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 19)
        Me.Label25.TabIndex = 80
        Me.Label25.Text = "9"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付9
        '
        Me.日付9.BackColor = System.Drawing.Color.FloralWhite
        Me.日付9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付9.ForeColor = System.Drawing.Color.Black
        Me.日付9.Location = New System.Drawing.Point(25, 179)
        Me.日付9.Name = "日付9"
        Me.日付9.Size = New System.Drawing.Size(67, 19)
        Me.日付9.TabIndex = 79
        Me.日付9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ8
        '
        Me.メモ8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ8.ForeColor = System.Drawing.Color.Black
        Me.メモ8.Location = New System.Drawing.Point(92, 160)
        Me.メモ8.Name = "メモ8"
        Me.メモ8.Size = New System.Drawing.Size(457, 19)
        Me.メモ8.TabIndex = 78
        Me.メモ8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label22.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label22.Location = New System.Drawing.Point(6, 160)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 19)
        Me.Label22.TabIndex = 77
        Me.Label22.Text = "8"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付8
        '
        Me.日付8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付8.ForeColor = System.Drawing.Color.Black
        Me.日付8.Location = New System.Drawing.Point(25, 160)
        Me.日付8.Name = "日付8"
        Me.日付8.Size = New System.Drawing.Size(67, 19)
        Me.日付8.TabIndex = 76
        Me.日付8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ7
        '
        Me.メモ7.BackColor = System.Drawing.Color.FloralWhite
        Me.メモ7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ7.ForeColor = System.Drawing.Color.Black
        Me.メモ7.Location = New System.Drawing.Point(92, 141)
        Me.メモ7.Name = "メモ7"
        Me.メモ7.Size = New System.Drawing.Size(457, 19)
        Me.メモ7.TabIndex = 75
        Me.メモ7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FloralWhite
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label19.Location = New System.Drawing.Point(6, 141)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 19)
        Me.Label19.TabIndex = 74
        Me.Label19.Text = "7"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付7
        '
        Me.日付7.BackColor = System.Drawing.Color.FloralWhite
        Me.日付7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付7.ForeColor = System.Drawing.Color.Black
        Me.日付7.Location = New System.Drawing.Point(25, 141)
        Me.日付7.Name = "日付7"
        Me.日付7.Size = New System.Drawing.Size(67, 19)
        Me.日付7.TabIndex = 73
        Me.日付7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ6
        '
        Me.メモ6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ6.ForeColor = System.Drawing.Color.Black
        Me.メモ6.Location = New System.Drawing.Point(92, 122)
        Me.メモ6.Name = "メモ6"
        Me.メモ6.Size = New System.Drawing.Size(457, 19)
        Me.メモ6.TabIndex = 72
        Me.メモ6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(6, 122)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 19)
        Me.Label16.TabIndex = 71
        Me.Label16.Text = "6"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付6
        '
        Me.日付6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付6.ForeColor = System.Drawing.Color.Black
        Me.日付6.Location = New System.Drawing.Point(25, 122)
        Me.日付6.Name = "日付6"
        Me.日付6.Size = New System.Drawing.Size(67, 19)
        Me.日付6.TabIndex = 70
        Me.日付6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ5
        '
        Me.メモ5.BackColor = System.Drawing.Color.FloralWhite
        Me.メモ5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ5.ForeColor = System.Drawing.Color.Black
        Me.メモ5.Location = New System.Drawing.Point(92, 103)
        Me.メモ5.Name = "メモ5"
        Me.メモ5.Size = New System.Drawing.Size(457, 19)
        Me.メモ5.TabIndex = 69
        Me.メモ5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FloralWhite
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(6, 103)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 19)
        Me.Label13.TabIndex = 68
        Me.Label13.Text = "5"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付5
        '
        Me.日付5.BackColor = System.Drawing.Color.FloralWhite
        Me.日付5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付5.ForeColor = System.Drawing.Color.Black
        Me.日付5.Location = New System.Drawing.Point(25, 103)
        Me.日付5.Name = "日付5"
        Me.日付5.Size = New System.Drawing.Size(67, 19)
        Me.日付5.TabIndex = 67
        Me.日付5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ4
        '
        Me.メモ4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ4.ForeColor = System.Drawing.Color.Black
        Me.メモ4.Location = New System.Drawing.Point(92, 84)
        Me.メモ4.Name = "メモ4"
        Me.メモ4.Size = New System.Drawing.Size(457, 19)
        Me.メモ4.TabIndex = 66
        Me.メモ4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(6, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 19)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付4
        '
        Me.日付4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付4.ForeColor = System.Drawing.Color.Black
        Me.日付4.Location = New System.Drawing.Point(25, 84)
        Me.日付4.Name = "日付4"
        Me.日付4.Size = New System.Drawing.Size(67, 19)
        Me.日付4.TabIndex = 64
        Me.日付4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ3
        '
        Me.メモ3.BackColor = System.Drawing.Color.FloralWhite
        Me.メモ3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ3.ForeColor = System.Drawing.Color.Black
        Me.メモ3.Location = New System.Drawing.Point(92, 65)
        Me.メモ3.Name = "メモ3"
        Me.メモ3.Size = New System.Drawing.Size(457, 19)
        Me.メモ3.TabIndex = 63
        Me.メモ3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FloralWhite
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(6, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 19)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "3"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付3
        '
        Me.日付3.BackColor = System.Drawing.Color.FloralWhite
        Me.日付3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付3.ForeColor = System.Drawing.Color.Black
        Me.日付3.Location = New System.Drawing.Point(25, 65)
        Me.日付3.Name = "日付3"
        Me.日付3.Size = New System.Drawing.Size(67, 19)
        Me.日付3.TabIndex = 61
        Me.日付3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ2
        '
        Me.メモ2.BackColor = System.Drawing.Color.Ivory
        Me.メモ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ2.ForeColor = System.Drawing.Color.Black
        Me.メモ2.Location = New System.Drawing.Point(92, 46)
        Me.メモ2.Name = "メモ2"
        Me.メモ2.Size = New System.Drawing.Size(457, 19)
        Me.メモ2.TabIndex = 60
        Me.メモ2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Ivory
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(6, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 19)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メモ1
        '
        Me.メモ1.BackColor = System.Drawing.Color.FloralWhite
        Me.メモ1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.メモ1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.メモ1.ForeColor = System.Drawing.Color.Black
        Me.メモ1.Location = New System.Drawing.Point(92, 27)
        Me.メモ1.Name = "メモ1"
        Me.メモ1.Size = New System.Drawing.Size(457, 19)
        Me.メモ1.TabIndex = 57
        Me.メモ1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FloralWhite
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(6, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 19)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "1"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '日付1
        '
        Me.日付1.BackColor = System.Drawing.Color.FloralWhite
        Me.日付1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付1.ForeColor = System.Drawing.Color.Black
        Me.日付1.Location = New System.Drawing.Point(25, 27)
        Me.日付1.Name = "日付1"
        Me.日付1.Size = New System.Drawing.Size(67, 19)
        Me.日付1.TabIndex = 55
        Me.日付1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'inpMemo
        '
        Me.inpMemo.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.inpMemo.Location = New System.Drawing.Point(92, 85)
        Me.inpMemo.Name = "inpMemo"
        Me.inpMemo.Size = New System.Drawing.Size(456, 19)
        Me.inpMemo.TabIndex = 120
        Me.inpMemo.Visible = False
        '
        'InpNo
        '
        Me.InpNo.AutoSize = True
        Me.InpNo.Location = New System.Drawing.Point(4, 282)
        Me.InpNo.Name = "InpNo"
        Me.InpNo.Size = New System.Drawing.Size(34, 12)
        Me.InpNo.TabIndex = 121
        Me.InpNo.Text = "InpNo"
        Me.InpNo.Visible = False
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = Global.Carte.My.Resources.Resources.ygray
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripLabel4, Me.ToolStripLabel9, Me.inpCLR, Me.ToolStripLabel5, Me.ToolStripLabel6, Me.Title, Me.ToolStripLabel1})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(550, 24)
        Me.MenuStrip2.TabIndex = 119
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackgroundImage = Global.Carte.My.Resources.Resources.pgray_rev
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
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel9.Text = " "
        '
        'inpCLR
        '
        Me.inpCLR.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.inpCLR.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.inpCLR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.inpCLR.Name = "inpCLR"
        Me.inpCLR.Size = New System.Drawing.Size(69, 17)
        Me.inpCLR.Text = "入力欄クリア"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel5.Text = " "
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
        Me.Title.Size = New System.Drawing.Size(34, 17)
        Me.Title.Text = " メモ "
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackgroundImage = Global.Carte.My.Resources.Resources.pgray_rev
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.Enabled = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel1.Text = " "
        '
        'Kouho
        '
        Me.Kouho.AutoSize = True
        Me.Kouho.Location = New System.Drawing.Point(38, 282)
        Me.Kouho.Name = "Kouho"
        Me.Kouho.Size = New System.Drawing.Size(35, 12)
        Me.Kouho.TabIndex = 122
        Me.Kouho.Text = "kouho"
        Me.Kouho.Visible = False
        '
        '日付2
        '
        Me.日付2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.日付2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.日付2.ForeColor = System.Drawing.Color.Black
        Me.日付2.Location = New System.Drawing.Point(25, 46)
        Me.日付2.Name = "日付2"
        Me.日付2.Size = New System.Drawing.Size(67, 19)
        Me.日付2.TabIndex = 123
        Me.日付2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Dataメモ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(550, 220)
        Me.ControlBox = False
        Me.Controls.Add(Me.日付2)
        Me.Controls.Add(Me.Kouho)
        Me.Controls.Add(Me.InpNo)
        Me.Controls.Add(Me.inpMemo)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.メモ10)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.日付10)
        Me.Controls.Add(Me.メモ9)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.日付9)
        Me.Controls.Add(Me.メモ8)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.日付8)
        Me.Controls.Add(Me.メモ7)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.日付7)
        Me.Controls.Add(Me.メモ6)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.日付6)
        Me.Controls.Add(Me.メモ5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.日付5)
        Me.Controls.Add(Me.メモ4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.日付4)
        Me.Controls.Add(Me.メモ3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.日付3)
        Me.Controls.Add(Me.メモ2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.メモ1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.日付1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(0, 171)
        Me.Name = "Dataメモ"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "　メ　モ"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents メモ10 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents 日付10 As Label
    Friend WithEvents メモ9 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents 日付9 As Label
    Friend WithEvents メモ8 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents 日付8 As Label
    Friend WithEvents メモ7 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents 日付7 As Label
    Friend WithEvents メモ6 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents 日付6 As Label
    Friend WithEvents メモ5 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents 日付5 As Label
    Friend WithEvents メモ4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents 日付4 As Label
    Friend WithEvents メモ3 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents 日付3 As Label
    Friend WithEvents メモ2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents メモ1 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents 日付1 As Label
    Friend WithEvents MenuStrip2 As MenuStrip
    Friend WithEvents ToolStripLabel4 As ToolStripLabel
    Friend WithEvents ToolStripLabel9 As ToolStripLabel
    Friend WithEvents inpCLR As ToolStripLabel
    Friend WithEvents ToolStripLabel5 As ToolStripLabel
    Friend WithEvents ToolStripLabel6 As ToolStripLabel
    Friend WithEvents Title As ToolStripLabel
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents inpMemo As TextBox
    Friend WithEvents InpNo As Label
    Friend WithEvents Kouho As Label
    Friend WithEvents 日付2 As Label
End Class
