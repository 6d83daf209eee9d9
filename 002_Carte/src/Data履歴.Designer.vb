<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Data履歴
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Data履歴))
        Me.名前10 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.番号10 = New System.Windows.Forms.Label()
        Me.名前9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.番号9 = New System.Windows.Forms.Label()
        Me.名前8 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.番号8 = New System.Windows.Forms.Label()
        Me.名前7 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.番号7 = New System.Windows.Forms.Label()
        Me.名前6 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.番号6 = New System.Windows.Forms.Label()
        Me.名前5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.番号5 = New System.Windows.Forms.Label()
        Me.名前4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.番号4 = New System.Windows.Forms.Label()
        Me.名前3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.番号3 = New System.Windows.Forms.Label()
        Me.名前2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.番号2 = New System.Windows.Forms.Label()
        Me.名前1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.番号1 = New System.Windows.Forms.Label()
        Me.名前20 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.番号20 = New System.Windows.Forms.Label()
        Me.名前19 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.番号19 = New System.Windows.Forms.Label()
        Me.名前18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.番号18 = New System.Windows.Forms.Label()
        Me.名前17 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.番号17 = New System.Windows.Forms.Label()
        Me.名前16 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.番号16 = New System.Windows.Forms.Label()
        Me.名前15 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.番号15 = New System.Windows.Forms.Label()
        Me.名前14 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.番号14 = New System.Windows.Forms.Label()
        Me.名前13 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.番号13 = New System.Windows.Forms.Label()
        Me.名前12 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.番号12 = New System.Windows.Forms.Label()
        Me.名前11 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.番号11 = New System.Windows.Forms.Label()
        Me.名前30 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.番号30 = New System.Windows.Forms.Label()
        Me.名前29 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.番号29 = New System.Windows.Forms.Label()
        Me.名前28 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.番号28 = New System.Windows.Forms.Label()
        Me.名前27 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.番号27 = New System.Windows.Forms.Label()
        Me.名前26 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.番号26 = New System.Windows.Forms.Label()
        Me.名前25 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.番号25 = New System.Windows.Forms.Label()
        Me.名前24 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.番号24 = New System.Windows.Forms.Label()
        Me.名前23 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.番号23 = New System.Windows.Forms.Label()
        Me.名前22 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.番号22 = New System.Windows.Forms.Label()
        Me.名前21 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.番号21 = New System.Windows.Forms.Label()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.表示項目 = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        '名前10
        '
        Me.名前10.BackColor = System.Drawing.Color.FloralWhite
        Me.名前10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前10.ForeColor = System.Drawing.Color.Black
        Me.名前10.Location = New System.Drawing.Point(347, 202)
        Me.名前10.Name = "名前10"
        Me.名前10.Size = New System.Drawing.Size(117, 19)
        Me.名前10.TabIndex = 144
        Me.名前10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FloralWhite
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label28.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label28.Location = New System.Drawing.Point(287, 202)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 19)
        Me.Label28.TabIndex = 143
        Me.Label28.Text = "10"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号10
        '
        Me.番号10.BackColor = System.Drawing.Color.FloralWhite
        Me.番号10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号10.ForeColor = System.Drawing.Color.Black
        Me.番号10.Location = New System.Drawing.Point(306, 202)
        Me.番号10.Name = "番号10"
        Me.番号10.Size = New System.Drawing.Size(40, 19)
        Me.番号10.TabIndex = 142
        Me.番号10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前9
        '
        Me.名前9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前9.ForeColor = System.Drawing.Color.Black
        Me.名前9.Location = New System.Drawing.Point(347, 183)
        Me.名前9.Name = "名前9"
        Me.名前9.Size = New System.Drawing.Size(117, 19)
        Me.名前9.TabIndex = 141
        Me.名前9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label25.Location = New System.Drawing.Point(287, 183)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(19, 19)
        Me.Label25.TabIndex = 140
        Me.Label25.Text = "9"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号9
        '
        Me.番号9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号9.ForeColor = System.Drawing.Color.Black
        Me.番号9.Location = New System.Drawing.Point(306, 183)
        Me.番号9.Name = "番号9"
        Me.番号9.Size = New System.Drawing.Size(40, 19)
        Me.番号9.TabIndex = 139
        Me.番号9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前8
        '
        Me.名前8.BackColor = System.Drawing.Color.FloralWhite
        Me.名前8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前8.ForeColor = System.Drawing.Color.Black
        Me.名前8.Location = New System.Drawing.Point(347, 164)
        Me.名前8.Name = "名前8"
        Me.名前8.Size = New System.Drawing.Size(117, 19)
        Me.名前8.TabIndex = 138
        Me.名前8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FloralWhite
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label22.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label22.Location = New System.Drawing.Point(287, 164)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 19)
        Me.Label22.TabIndex = 137
        Me.Label22.Text = "8"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号8
        '
        Me.番号8.BackColor = System.Drawing.Color.FloralWhite
        Me.番号8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号8.ForeColor = System.Drawing.Color.Black
        Me.番号8.Location = New System.Drawing.Point(306, 164)
        Me.番号8.Name = "番号8"
        Me.番号8.Size = New System.Drawing.Size(40, 19)
        Me.番号8.TabIndex = 136
        Me.番号8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前7
        '
        Me.名前7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前7.ForeColor = System.Drawing.Color.Black
        Me.名前7.Location = New System.Drawing.Point(347, 145)
        Me.名前7.Name = "名前7"
        Me.名前7.Size = New System.Drawing.Size(117, 19)
        Me.名前7.TabIndex = 135
        Me.名前7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label19.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label19.Location = New System.Drawing.Point(287, 145)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 19)
        Me.Label19.TabIndex = 134
        Me.Label19.Text = "7"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号7
        '
        Me.番号7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号7.ForeColor = System.Drawing.Color.Black
        Me.番号7.Location = New System.Drawing.Point(306, 145)
        Me.番号7.Name = "番号7"
        Me.番号7.Size = New System.Drawing.Size(40, 19)
        Me.番号7.TabIndex = 133
        Me.番号7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前6
        '
        Me.名前6.BackColor = System.Drawing.Color.FloralWhite
        Me.名前6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前6.ForeColor = System.Drawing.Color.Black
        Me.名前6.Location = New System.Drawing.Point(347, 126)
        Me.名前6.Name = "名前6"
        Me.名前6.Size = New System.Drawing.Size(117, 19)
        Me.名前6.TabIndex = 132
        Me.名前6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FloralWhite
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(287, 126)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(19, 19)
        Me.Label16.TabIndex = 131
        Me.Label16.Text = "6"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号6
        '
        Me.番号6.BackColor = System.Drawing.Color.FloralWhite
        Me.番号6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号6.ForeColor = System.Drawing.Color.Black
        Me.番号6.Location = New System.Drawing.Point(306, 126)
        Me.番号6.Name = "番号6"
        Me.番号6.Size = New System.Drawing.Size(40, 19)
        Me.番号6.TabIndex = 130
        Me.番号6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前5
        '
        Me.名前5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前5.ForeColor = System.Drawing.Color.Black
        Me.名前5.Location = New System.Drawing.Point(347, 107)
        Me.名前5.Name = "名前5"
        Me.名前5.Size = New System.Drawing.Size(117, 19)
        Me.名前5.TabIndex = 129
        Me.名前5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(287, 107)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 19)
        Me.Label13.TabIndex = 128
        Me.Label13.Text = "5"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号5
        '
        Me.番号5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号5.ForeColor = System.Drawing.Color.Black
        Me.番号5.Location = New System.Drawing.Point(306, 107)
        Me.番号5.Name = "番号5"
        Me.番号5.Size = New System.Drawing.Size(40, 19)
        Me.番号5.TabIndex = 127
        Me.番号5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前4
        '
        Me.名前4.BackColor = System.Drawing.Color.FloralWhite
        Me.名前4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前4.ForeColor = System.Drawing.Color.Black
        Me.名前4.Location = New System.Drawing.Point(347, 88)
        Me.名前4.Name = "名前4"
        Me.名前4.Size = New System.Drawing.Size(117, 19)
        Me.名前4.TabIndex = 126
        Me.名前4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FloralWhite
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(287, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 19)
        Me.Label9.TabIndex = 125
        Me.Label9.Text = "4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号4
        '
        Me.番号4.BackColor = System.Drawing.Color.FloralWhite
        Me.番号4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号4.ForeColor = System.Drawing.Color.Black
        Me.番号4.Location = New System.Drawing.Point(306, 88)
        Me.番号4.Name = "番号4"
        Me.番号4.Size = New System.Drawing.Size(40, 19)
        Me.番号4.TabIndex = 124
        Me.番号4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前3
        '
        Me.名前3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前3.ForeColor = System.Drawing.Color.Black
        Me.名前3.Location = New System.Drawing.Point(347, 69)
        Me.名前3.Name = "名前3"
        Me.名前3.Size = New System.Drawing.Size(117, 19)
        Me.名前3.TabIndex = 123
        Me.名前3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(287, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 19)
        Me.Label6.TabIndex = 122
        Me.Label6.Text = "3"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号3
        '
        Me.番号3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号3.ForeColor = System.Drawing.Color.Black
        Me.番号3.Location = New System.Drawing.Point(306, 69)
        Me.番号3.Name = "番号3"
        Me.番号3.Size = New System.Drawing.Size(40, 19)
        Me.番号3.TabIndex = 121
        Me.番号3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前2
        '
        Me.名前2.BackColor = System.Drawing.Color.FloralWhite
        Me.名前2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前2.ForeColor = System.Drawing.Color.Black
        Me.名前2.Location = New System.Drawing.Point(347, 50)
        Me.名前2.Name = "名前2"
        Me.名前2.Size = New System.Drawing.Size(117, 19)
        Me.名前2.TabIndex = 120
        Me.名前2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FloralWhite
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(287, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 19)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号2
        '
        Me.番号2.BackColor = System.Drawing.Color.FloralWhite
        Me.番号2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号2.ForeColor = System.Drawing.Color.Black
        Me.番号2.Location = New System.Drawing.Point(306, 50)
        Me.番号2.Name = "番号2"
        Me.番号2.Size = New System.Drawing.Size(40, 19)
        Me.番号2.TabIndex = 118
        Me.番号2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前1
        '
        Me.名前1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前1.ForeColor = System.Drawing.Color.Black
        Me.名前1.Location = New System.Drawing.Point(347, 31)
        Me.名前1.Name = "名前1"
        Me.名前1.Size = New System.Drawing.Size(117, 19)
        Me.名前1.TabIndex = 117
        Me.名前1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(287, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 19)
        Me.Label10.TabIndex = 116
        Me.Label10.Text = "1"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号1
        '
        Me.番号1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号1.ForeColor = System.Drawing.Color.Black
        Me.番号1.Location = New System.Drawing.Point(306, 31)
        Me.番号1.Name = "番号1"
        Me.番号1.Size = New System.Drawing.Size(40, 19)
        Me.番号1.TabIndex = 115
        Me.番号1.Text = "00000"
        Me.番号1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前20
        '
        Me.名前20.BackColor = System.Drawing.Color.FloralWhite
        Me.名前20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前20.ForeColor = System.Drawing.Color.Black
        Me.名前20.Location = New System.Drawing.Point(347, 392)
        Me.名前20.Name = "名前20"
        Me.名前20.Size = New System.Drawing.Size(117, 19)
        Me.名前20.TabIndex = 174
        Me.名前20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FloralWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(287, 392)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 19)
        Me.Label2.TabIndex = 173
        Me.Label2.Text = "20"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号20
        '
        Me.番号20.BackColor = System.Drawing.Color.FloralWhite
        Me.番号20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号20.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号20.ForeColor = System.Drawing.Color.Black
        Me.番号20.Location = New System.Drawing.Point(306, 392)
        Me.番号20.Name = "番号20"
        Me.番号20.Size = New System.Drawing.Size(40, 19)
        Me.番号20.TabIndex = 172
        Me.番号20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前19
        '
        Me.名前19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前19.ForeColor = System.Drawing.Color.Black
        Me.名前19.Location = New System.Drawing.Point(347, 373)
        Me.名前19.Name = "名前19"
        Me.名前19.Size = New System.Drawing.Size(117, 19)
        Me.名前19.TabIndex = 171
        Me.名前19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(287, 373)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 19)
        Me.Label7.TabIndex = 170
        Me.Label7.Text = "19"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号19
        '
        Me.番号19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号19.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号19.ForeColor = System.Drawing.Color.Black
        Me.番号19.Location = New System.Drawing.Point(306, 373)
        Me.番号19.Name = "番号19"
        Me.番号19.Size = New System.Drawing.Size(40, 19)
        Me.番号19.TabIndex = 169
        Me.番号19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前18
        '
        Me.名前18.BackColor = System.Drawing.Color.FloralWhite
        Me.名前18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前18.ForeColor = System.Drawing.Color.Black
        Me.名前18.Location = New System.Drawing.Point(347, 354)
        Me.名前18.Name = "名前18"
        Me.名前18.Size = New System.Drawing.Size(117, 19)
        Me.名前18.TabIndex = 168
        Me.名前18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FloralWhite
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.Location = New System.Drawing.Point(287, 354)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 19)
        Me.Label12.TabIndex = 167
        Me.Label12.Text = "18"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号18
        '
        Me.番号18.BackColor = System.Drawing.Color.FloralWhite
        Me.番号18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号18.ForeColor = System.Drawing.Color.Black
        Me.番号18.Location = New System.Drawing.Point(306, 354)
        Me.番号18.Name = "番号18"
        Me.番号18.Size = New System.Drawing.Size(40, 19)
        Me.番号18.TabIndex = 166
        Me.番号18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前17
        '
        Me.名前17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前17.ForeColor = System.Drawing.Color.Black
        Me.名前17.Location = New System.Drawing.Point(347, 335)
        Me.名前17.Name = "名前17"
        Me.名前17.Size = New System.Drawing.Size(117, 19)
        Me.名前17.TabIndex = 165
        Me.名前17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label17.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label17.Location = New System.Drawing.Point(287, 335)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 19)
        Me.Label17.TabIndex = 164
        Me.Label17.Text = "17"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号17
        '
        Me.番号17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号17.ForeColor = System.Drawing.Color.Black
        Me.番号17.Location = New System.Drawing.Point(306, 335)
        Me.番号17.Name = "番号17"
        Me.番号17.Size = New System.Drawing.Size(40, 19)
        Me.番号17.TabIndex = 163
        Me.番号17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前16
        '
        Me.名前16.BackColor = System.Drawing.Color.FloralWhite
        Me.名前16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前16.ForeColor = System.Drawing.Color.Black
        Me.名前16.Location = New System.Drawing.Point(347, 316)
        Me.名前16.Name = "名前16"
        Me.名前16.Size = New System.Drawing.Size(117, 19)
        Me.名前16.TabIndex = 162
        Me.名前16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FloralWhite
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label21.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label21.Location = New System.Drawing.Point(287, 316)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 19)
        Me.Label21.TabIndex = 161
        Me.Label21.Text = "16"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号16
        '
        Me.番号16.BackColor = System.Drawing.Color.FloralWhite
        Me.番号16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号16.ForeColor = System.Drawing.Color.Black
        Me.番号16.Location = New System.Drawing.Point(306, 316)
        Me.番号16.Name = "番号16"
        Me.番号16.Size = New System.Drawing.Size(40, 19)
        Me.番号16.TabIndex = 160
        Me.番号16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前15
        '
        Me.名前15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前15.ForeColor = System.Drawing.Color.Black
        Me.名前15.Location = New System.Drawing.Point(347, 297)
        Me.名前15.Name = "名前15"
        Me.名前15.Size = New System.Drawing.Size(117, 19)
        Me.名前15.TabIndex = 159
        Me.名前15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label26.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label26.Location = New System.Drawing.Point(287, 297)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 19)
        Me.Label26.TabIndex = 158
        Me.Label26.Text = "15"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号15
        '
        Me.番号15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号15.ForeColor = System.Drawing.Color.Black
        Me.番号15.Location = New System.Drawing.Point(306, 297)
        Me.番号15.Name = "番号15"
        Me.番号15.Size = New System.Drawing.Size(40, 19)
        Me.番号15.TabIndex = 157
        Me.番号15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前14
        '
        Me.名前14.BackColor = System.Drawing.Color.FloralWhite
        Me.名前14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前14.ForeColor = System.Drawing.Color.Black
        Me.名前14.Location = New System.Drawing.Point(347, 278)
        Me.名前14.Name = "名前14"
        Me.名前14.Size = New System.Drawing.Size(117, 19)
        Me.名前14.TabIndex = 156
        Me.名前14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FloralWhite
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label30.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label30.Location = New System.Drawing.Point(287, 278)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 19)
        Me.Label30.TabIndex = 155
        Me.Label30.Text = "14"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号14
        '
        Me.番号14.BackColor = System.Drawing.Color.FloralWhite
        Me.番号14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号14.ForeColor = System.Drawing.Color.Black
        Me.番号14.Location = New System.Drawing.Point(306, 278)
        Me.番号14.Name = "番号14"
        Me.番号14.Size = New System.Drawing.Size(40, 19)
        Me.番号14.TabIndex = 154
        Me.番号14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前13
        '
        Me.名前13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前13.ForeColor = System.Drawing.Color.Black
        Me.名前13.Location = New System.Drawing.Point(347, 259)
        Me.名前13.Name = "名前13"
        Me.名前13.Size = New System.Drawing.Size(117, 19)
        Me.名前13.TabIndex = 153
        Me.名前13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label33.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label33.Location = New System.Drawing.Point(287, 259)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(19, 19)
        Me.Label33.TabIndex = 152
        Me.Label33.Text = "13"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号13
        '
        Me.番号13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号13.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号13.ForeColor = System.Drawing.Color.Black
        Me.番号13.Location = New System.Drawing.Point(306, 259)
        Me.番号13.Name = "番号13"
        Me.番号13.Size = New System.Drawing.Size(40, 19)
        Me.番号13.TabIndex = 151
        Me.番号13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前12
        '
        Me.名前12.BackColor = System.Drawing.Color.FloralWhite
        Me.名前12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前12.ForeColor = System.Drawing.Color.Black
        Me.名前12.Location = New System.Drawing.Point(347, 240)
        Me.名前12.Name = "名前12"
        Me.名前12.Size = New System.Drawing.Size(117, 19)
        Me.名前12.TabIndex = 150
        Me.名前12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FloralWhite
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label36.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label36.Location = New System.Drawing.Point(287, 240)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(19, 19)
        Me.Label36.TabIndex = 149
        Me.Label36.Text = "12"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号12
        '
        Me.番号12.BackColor = System.Drawing.Color.FloralWhite
        Me.番号12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号12.ForeColor = System.Drawing.Color.Black
        Me.番号12.Location = New System.Drawing.Point(306, 240)
        Me.番号12.Name = "番号12"
        Me.番号12.Size = New System.Drawing.Size(40, 19)
        Me.番号12.TabIndex = 148
        Me.番号12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前11
        '
        Me.名前11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前11.ForeColor = System.Drawing.Color.Black
        Me.名前11.Location = New System.Drawing.Point(347, 221)
        Me.名前11.Name = "名前11"
        Me.名前11.Size = New System.Drawing.Size(117, 19)
        Me.名前11.TabIndex = 147
        Me.名前11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label39.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label39.Location = New System.Drawing.Point(287, 221)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 19)
        Me.Label39.TabIndex = 146
        Me.Label39.Text = "11"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号11
        '
        Me.番号11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号11.ForeColor = System.Drawing.Color.Black
        Me.番号11.Location = New System.Drawing.Point(306, 221)
        Me.番号11.Name = "番号11"
        Me.番号11.Size = New System.Drawing.Size(40, 19)
        Me.番号11.TabIndex = 145
        '
        '名前30
        '
        Me.名前30.BackColor = System.Drawing.Color.FloralWhite
        Me.名前30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前30.ForeColor = System.Drawing.Color.Black
        Me.名前30.Location = New System.Drawing.Point(347, 582)
        Me.名前30.Name = "名前30"
        Me.名前30.Size = New System.Drawing.Size(117, 19)
        Me.名前30.TabIndex = 205
        Me.名前30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FloralWhite
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(287, 582)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 19)
        Me.Label4.TabIndex = 204
        Me.Label4.Text = "30"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号30
        '
        Me.番号30.BackColor = System.Drawing.Color.FloralWhite
        Me.番号30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号30.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号30.ForeColor = System.Drawing.Color.Black
        Me.番号30.Location = New System.Drawing.Point(306, 582)
        Me.番号30.Name = "番号30"
        Me.番号30.Size = New System.Drawing.Size(40, 19)
        Me.番号30.TabIndex = 203
        Me.番号30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前29
        '
        Me.名前29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前29.ForeColor = System.Drawing.Color.Black
        Me.名前29.Location = New System.Drawing.Point(347, 563)
        Me.名前29.Name = "名前29"
        Me.名前29.Size = New System.Drawing.Size(117, 19)
        Me.名前29.TabIndex = 202
        Me.名前29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(287, 563)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 19)
        Me.Label11.TabIndex = 201
        Me.Label11.Text = "29"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号29
        '
        Me.番号29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号29.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号29.ForeColor = System.Drawing.Color.Black
        Me.番号29.Location = New System.Drawing.Point(306, 563)
        Me.番号29.Name = "番号29"
        Me.番号29.Size = New System.Drawing.Size(40, 19)
        Me.番号29.TabIndex = 200
        Me.番号29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前28
        '
        Me.名前28.BackColor = System.Drawing.Color.FloralWhite
        Me.名前28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前28.ForeColor = System.Drawing.Color.Black
        Me.名前28.Location = New System.Drawing.Point(347, 544)
        Me.名前28.Name = "名前28"
        Me.名前28.Size = New System.Drawing.Size(117, 19)
        Me.名前28.TabIndex = 199
        Me.名前28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FloralWhite
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label18.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label18.Location = New System.Drawing.Point(287, 544)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(19, 19)
        Me.Label18.TabIndex = 198
        Me.Label18.Text = "28"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号28
        '
        Me.番号28.BackColor = System.Drawing.Color.FloralWhite
        Me.番号28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号28.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号28.ForeColor = System.Drawing.Color.Black
        Me.番号28.Location = New System.Drawing.Point(306, 544)
        Me.番号28.Name = "番号28"
        Me.番号28.Size = New System.Drawing.Size(40, 19)
        Me.番号28.TabIndex = 197
        Me.番号28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前27
        '
        Me.名前27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前27.ForeColor = System.Drawing.Color.Black
        Me.名前27.Location = New System.Drawing.Point(347, 525)
        Me.名前27.Name = "名前27"
        Me.名前27.Size = New System.Drawing.Size(117, 19)
        Me.名前27.TabIndex = 196
        Me.名前27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label24.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label24.Location = New System.Drawing.Point(287, 525)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 19)
        Me.Label24.TabIndex = 195
        Me.Label24.Text = "27"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号27
        '
        Me.番号27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号27.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号27.ForeColor = System.Drawing.Color.Black
        Me.番号27.Location = New System.Drawing.Point(306, 525)
        Me.番号27.Name = "番号27"
        Me.番号27.Size = New System.Drawing.Size(40, 19)
        Me.番号27.TabIndex = 194
        Me.番号27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前26
        '
        Me.名前26.BackColor = System.Drawing.Color.FloralWhite
        Me.名前26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前26.ForeColor = System.Drawing.Color.Black
        Me.名前26.Location = New System.Drawing.Point(347, 506)
        Me.名前26.Name = "名前26"
        Me.名前26.Size = New System.Drawing.Size(117, 19)
        Me.名前26.TabIndex = 193
        Me.名前26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FloralWhite
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label31.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label31.Location = New System.Drawing.Point(287, 506)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(19, 19)
        Me.Label31.TabIndex = 192
        Me.Label31.Text = "26"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号26
        '
        Me.番号26.BackColor = System.Drawing.Color.FloralWhite
        Me.番号26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号26.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号26.ForeColor = System.Drawing.Color.Black
        Me.番号26.Location = New System.Drawing.Point(306, 506)
        Me.番号26.Name = "番号26"
        Me.番号26.Size = New System.Drawing.Size(40, 19)
        Me.番号26.TabIndex = 191
        Me.番号26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前25
        '
        Me.名前25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前25.ForeColor = System.Drawing.Color.Black
        Me.名前25.Location = New System.Drawing.Point(347, 487)
        Me.名前25.Name = "名前25"
        Me.名前25.Size = New System.Drawing.Size(117, 19)
        Me.名前25.TabIndex = 190
        Me.名前25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label35.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label35.Location = New System.Drawing.Point(287, 487)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 19)
        Me.Label35.TabIndex = 189
        Me.Label35.Text = "25"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号25
        '
        Me.番号25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号25.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号25.ForeColor = System.Drawing.Color.Black
        Me.番号25.Location = New System.Drawing.Point(306, 487)
        Me.番号25.Name = "番号25"
        Me.番号25.Size = New System.Drawing.Size(40, 19)
        Me.番号25.TabIndex = 188
        Me.番号25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前24
        '
        Me.名前24.BackColor = System.Drawing.Color.FloralWhite
        Me.名前24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前24.ForeColor = System.Drawing.Color.Black
        Me.名前24.Location = New System.Drawing.Point(347, 468)
        Me.名前24.Name = "名前24"
        Me.名前24.Size = New System.Drawing.Size(117, 19)
        Me.名前24.TabIndex = 187
        Me.名前24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FloralWhite
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label40.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label40.Location = New System.Drawing.Point(287, 468)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(19, 19)
        Me.Label40.TabIndex = 186
        Me.Label40.Text = "24"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号24
        '
        Me.番号24.BackColor = System.Drawing.Color.FloralWhite
        Me.番号24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号24.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号24.ForeColor = System.Drawing.Color.Black
        Me.番号24.Location = New System.Drawing.Point(306, 468)
        Me.番号24.Name = "番号24"
        Me.番号24.Size = New System.Drawing.Size(40, 19)
        Me.番号24.TabIndex = 185
        Me.番号24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前23
        '
        Me.名前23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前23.ForeColor = System.Drawing.Color.Black
        Me.名前23.Location = New System.Drawing.Point(347, 449)
        Me.名前23.Name = "名前23"
        Me.名前23.Size = New System.Drawing.Size(117, 19)
        Me.名前23.TabIndex = 184
        Me.名前23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label43.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label43.Location = New System.Drawing.Point(287, 449)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 19)
        Me.Label43.TabIndex = 183
        Me.Label43.Text = "23"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号23
        '
        Me.番号23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号23.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号23.ForeColor = System.Drawing.Color.Black
        Me.番号23.Location = New System.Drawing.Point(306, 449)
        Me.番号23.Name = "番号23"
        Me.番号23.Size = New System.Drawing.Size(40, 19)
        Me.番号23.TabIndex = 182
        Me.番号23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前22
        '
        Me.名前22.BackColor = System.Drawing.Color.FloralWhite
        Me.名前22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前22.ForeColor = System.Drawing.Color.Black
        Me.名前22.Location = New System.Drawing.Point(347, 430)
        Me.名前22.Name = "名前22"
        Me.名前22.Size = New System.Drawing.Size(117, 19)
        Me.名前22.TabIndex = 181
        Me.名前22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.FloralWhite
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label46.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label46.Location = New System.Drawing.Point(287, 430)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(19, 19)
        Me.Label46.TabIndex = 180
        Me.Label46.Text = "22"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号22
        '
        Me.番号22.BackColor = System.Drawing.Color.FloralWhite
        Me.番号22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号22.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号22.ForeColor = System.Drawing.Color.Black
        Me.番号22.Location = New System.Drawing.Point(306, 430)
        Me.番号22.Name = "番号22"
        Me.番号22.Size = New System.Drawing.Size(40, 19)
        Me.番号22.TabIndex = 179
        Me.番号22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '名前21
        '
        Me.名前21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.名前21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.名前21.ForeColor = System.Drawing.Color.Black
        Me.名前21.Location = New System.Drawing.Point(347, 411)
        Me.名前21.Name = "名前21"
        Me.名前21.Size = New System.Drawing.Size(117, 19)
        Me.名前21.TabIndex = 178
        Me.名前21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label49.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label49.Location = New System.Drawing.Point(287, 411)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 19)
        Me.Label49.TabIndex = 177
        Me.Label49.Text = "21"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '番号21
        '
        Me.番号21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.番号21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.番号21.ForeColor = System.Drawing.Color.Black
        Me.番号21.Location = New System.Drawing.Point(306, 411)
        Me.番号21.Name = "番号21"
        Me.番号21.Size = New System.Drawing.Size(40, 19)
        Me.番号21.TabIndex = 176
        Me.番号21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel10.Text = " "
        '
        '表示項目
        '
        Me.表示項目.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.表示項目.BackgroundImage = Global.Carte.My.Resources.Resources.pgray_rev
        Me.表示項目.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.表示項目.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.表示項目.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.表示項目.Image = CType(resources.GetObject("表示項目.Image"), System.Drawing.Image)
        Me.表示項目.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.表示項目.Name = "表示項目"
        Me.表示項目.Size = New System.Drawing.Size(87, 17)
        Me.表示項目.Text = "電話履歴表示"
        Me.表示項目.ToolTipText = "クリックで顧客履歴と電話履歴を切り替えられます。"
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(50, 17)
        Me.Title.Text = " 履　歴 "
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
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = Global.Carte.My.Resources.Resources.ygray
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripLabel4, Me.ToolStripLabel9, Me.表示項目, Me.ToolStripLabel10, Me.Title, Me.ToolStripLabel2})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(199, 24)
        Me.MenuStrip2.TabIndex = 207
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(8, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 19)
        Me.Label1.TabIndex = 208
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(7, 201)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 14)
        Me.Label5.TabIndex = 209
        Me.Label5.Text = "123456789012"
        Me.Label5.Visible = False
        '
        'Data履歴
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(199, 420)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.名前30)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.番号30)
        Me.Controls.Add(Me.名前29)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.番号29)
        Me.Controls.Add(Me.名前28)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.番号28)
        Me.Controls.Add(Me.名前27)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.番号27)
        Me.Controls.Add(Me.名前26)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.番号26)
        Me.Controls.Add(Me.名前25)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.番号25)
        Me.Controls.Add(Me.名前24)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.番号24)
        Me.Controls.Add(Me.名前23)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.番号23)
        Me.Controls.Add(Me.名前22)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.番号22)
        Me.Controls.Add(Me.名前21)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.番号21)
        Me.Controls.Add(Me.名前20)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.番号20)
        Me.Controls.Add(Me.名前19)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.番号19)
        Me.Controls.Add(Me.名前18)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.番号18)
        Me.Controls.Add(Me.名前17)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.番号17)
        Me.Controls.Add(Me.名前16)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.番号16)
        Me.Controls.Add(Me.名前15)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.番号15)
        Me.Controls.Add(Me.名前14)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.番号14)
        Me.Controls.Add(Me.名前13)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.番号13)
        Me.Controls.Add(Me.名前12)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.番号12)
        Me.Controls.Add(Me.名前11)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.番号11)
        Me.Controls.Add(Me.名前10)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.番号10)
        Me.Controls.Add(Me.名前9)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.番号9)
        Me.Controls.Add(Me.名前8)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.番号8)
        Me.Controls.Add(Me.名前7)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.番号7)
        Me.Controls.Add(Me.名前6)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.番号6)
        Me.Controls.Add(Me.名前5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.番号5)
        Me.Controls.Add(Me.名前4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.番号4)
        Me.Controls.Add(Me.名前3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.番号3)
        Me.Controls.Add(Me.名前2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.番号2)
        Me.Controls.Add(Me.名前1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.番号1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Data履歴"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 名前10 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents 番号10 As Label
    Friend WithEvents 名前9 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents 番号9 As Label
    Friend WithEvents 名前8 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents 番号8 As Label
    Friend WithEvents 名前7 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents 番号7 As Label
    Friend WithEvents 名前6 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents 番号6 As Label
    Friend WithEvents 名前5 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents 番号5 As Label
    Friend WithEvents 名前4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents 番号4 As Label
    Friend WithEvents 名前3 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents 番号3 As Label
    Friend WithEvents 名前2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents 番号2 As Label
    Friend WithEvents 名前1 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents 番号1 As Label
    Friend WithEvents 名前20 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents 番号20 As Label
    Friend WithEvents 名前19 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents 番号19 As Label
    Friend WithEvents 名前18 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents 番号18 As Label
    Friend WithEvents 名前17 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents 番号17 As Label
    Friend WithEvents 名前16 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents 番号16 As Label
    Friend WithEvents 名前15 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents 番号15 As Label
    Friend WithEvents 名前14 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents 番号14 As Label
    Friend WithEvents 名前13 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents 番号13 As Label
    Friend WithEvents 名前12 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents 番号12 As Label
    Friend WithEvents 名前11 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents 番号11 As Label
    Friend WithEvents 名前30 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents 番号30 As Label
    Friend WithEvents 名前29 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents 番号29 As Label
    Friend WithEvents 名前28 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents 番号28 As Label
    Friend WithEvents 名前27 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents 番号27 As Label
    Friend WithEvents 名前26 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents 番号26 As Label
    Friend WithEvents 名前25 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents 番号25 As Label
    Friend WithEvents 名前24 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents 番号24 As Label
    Friend WithEvents 名前23 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents 番号23 As Label
    Friend WithEvents 名前22 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents 番号22 As Label
    Friend WithEvents 名前21 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents 番号21 As Label
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents ToolStripLabel4 As ToolStripLabel
    Friend WithEvents ToolStripLabel9 As ToolStripLabel
    Friend WithEvents ToolStripLabel10 As ToolStripLabel
    Friend WithEvents 表示項目 As ToolStripButton
    Friend WithEvents Title As ToolStripLabel
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents MenuStrip2 As MenuStrip
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
End Class
