<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inp金種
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inp金種))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Kinsyu1 = New System.Windows.Forms.Label()
        Me.Start1 = New System.Windows.Forms.TextBox()
        Me.Final1 = New System.Windows.Forms.TextBox()
        Me.Genkin1 = New System.Windows.Forms.TextBox()
        Me.Genkin2 = New System.Windows.Forms.TextBox()
        Me.Final2 = New System.Windows.Forms.TextBox()
        Me.Start2 = New System.Windows.Forms.TextBox()
        Me.Kinsyu2 = New System.Windows.Forms.Label()
        Me.Genkin3 = New System.Windows.Forms.TextBox()
        Me.Final3 = New System.Windows.Forms.TextBox()
        Me.Start3 = New System.Windows.Forms.TextBox()
        Me.Kinsyu3 = New System.Windows.Forms.Label()
        Me.Genkin4 = New System.Windows.Forms.TextBox()
        Me.Final4 = New System.Windows.Forms.TextBox()
        Me.Start4 = New System.Windows.Forms.TextBox()
        Me.Kinsyu4 = New System.Windows.Forms.Label()
        Me.Genkin5 = New System.Windows.Forms.TextBox()
        Me.Final5 = New System.Windows.Forms.TextBox()
        Me.Start5 = New System.Windows.Forms.TextBox()
        Me.Kinsyu5 = New System.Windows.Forms.Label()
        Me.Genkin6 = New System.Windows.Forms.TextBox()
        Me.Final6 = New System.Windows.Forms.TextBox()
        Me.Start6 = New System.Windows.Forms.TextBox()
        Me.Kinsyu6 = New System.Windows.Forms.Label()
        Me.Genkin7 = New System.Windows.Forms.TextBox()
        Me.Final7 = New System.Windows.Forms.TextBox()
        Me.Start7 = New System.Windows.Forms.TextBox()
        Me.Kinsyu7 = New System.Windows.Forms.Label()
        Me.Genkin8 = New System.Windows.Forms.TextBox()
        Me.Final8 = New System.Windows.Forms.TextBox()
        Me.Start8 = New System.Windows.Forms.TextBox()
        Me.Kinsyu8 = New System.Windows.Forms.Label()
        Me.Genkin9 = New System.Windows.Forms.TextBox()
        Me.Final9 = New System.Windows.Forms.TextBox()
        Me.Start9 = New System.Windows.Forms.TextBox()
        Me.Kinsyu9 = New System.Windows.Forms.Label()
        Me.Genkin10 = New System.Windows.Forms.TextBox()
        Me.Final10 = New System.Windows.Forms.TextBox()
        Me.Start10 = New System.Windows.Forms.TextBox()
        Me.Kinsyu10 = New System.Windows.Forms.Label()
        Me.現金有高 = New System.Windows.Forms.Label()
        Me.締め合計金額 = New System.Windows.Forms.Label()
        Me.初期合計金額 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Hiduke = New System.Windows.Forms.Label()
        Me.DGV_syuusi = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Uriage = New System.Windows.Forms.Label()
        Me.Syuunyuu = New System.Windows.Forms.Label()
        Me.Sisyutu = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ReziSagaku = New System.Windows.Forms.Label()
        Me.GenkinSagaku = New System.Windows.Forms.Label()
        Me.Goukei = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel15 = New System.Windows.Forms.ToolStripLabel()
        Me.保存 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel11 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.データクリア = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.印刷 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.削除 = New System.Windows.Forms.ToolStripButton()
        Me.同じ = New System.Windows.Forms.ToolStripButton()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel14 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel12 = New System.Windows.Forms.ToolStripLabel()
        Me.プリンタ設定 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.P_Dialog = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.prnName = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Tukihazime = New System.Windows.Forms.Label()
        Me.Tukizime = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.日付 = New System.Windows.Forms.DateTimePicker()
        CType(Me.DGV_syuusi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.プリンタ設定.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(10, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 23)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "金種"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightYellow
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(48, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 23)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "開店時"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Linen
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(92, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 23)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "閉店時"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.MistyRose
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(136, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 23)
        Me.Label4.TabIndex = 102
        Me.Label4.Text = "現金有高"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Kinsyu1
        '
        Me.Kinsyu1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kinsyu1.Location = New System.Drawing.Point(10, 174)
        Me.Kinsyu1.Name = "Kinsyu1"
        Me.Kinsyu1.Size = New System.Drawing.Size(37, 18)
        Me.Kinsyu1.TabIndex = 103
        Me.Kinsyu1.Text = "10000"
        Me.Kinsyu1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Start1
        '
        Me.Start1.BackColor = System.Drawing.Color.LightYellow
        Me.Start1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Start1.Location = New System.Drawing.Point(48, 174)
        Me.Start1.Name = "Start1"
        Me.Start1.Size = New System.Drawing.Size(43, 19)
        Me.Start1.TabIndex = 1
        '
        'Final1
        '
        Me.Final1.BackColor = System.Drawing.Color.Linen
        Me.Final1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Final1.Location = New System.Drawing.Point(92, 174)
        Me.Final1.Name = "Final1"
        Me.Final1.Size = New System.Drawing.Size(43, 19)
        Me.Final1.TabIndex = 11
        '
        'Genkin1
        '
        Me.Genkin1.BackColor = System.Drawing.Color.MistyRose
        Me.Genkin1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Genkin1.Location = New System.Drawing.Point(136, 174)
        Me.Genkin1.Name = "Genkin1"
        Me.Genkin1.Size = New System.Drawing.Size(55, 19)
        Me.Genkin1.TabIndex = 21
        '
        'Genkin2
        '
        Me.Genkin2.BackColor = System.Drawing.Color.MistyRose
        Me.Genkin2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Genkin2.Location = New System.Drawing.Point(136, 199)
        Me.Genkin2.Name = "Genkin2"
        Me.Genkin2.Size = New System.Drawing.Size(55, 19)
        Me.Genkin2.TabIndex = 22
        '
        'Final2
        '
        Me.Final2.BackColor = System.Drawing.Color.Linen
        Me.Final2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Final2.Location = New System.Drawing.Point(92, 199)
        Me.Final2.Name = "Final2"
        Me.Final2.Size = New System.Drawing.Size(43, 19)
        Me.Final2.TabIndex = 12
        '
        'Start2
        '
        Me.Start2.BackColor = System.Drawing.Color.LightYellow
        Me.Start2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Start2.Location = New System.Drawing.Point(48, 199)
        Me.Start2.Name = "Start2"
        Me.Start2.Size = New System.Drawing.Size(43, 19)
        Me.Start2.TabIndex = 2
        '
        'Kinsyu2
        '
        Me.Kinsyu2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kinsyu2.Location = New System.Drawing.Point(10, 199)
        Me.Kinsyu2.Name = "Kinsyu2"
        Me.Kinsyu2.Size = New System.Drawing.Size(37, 18)
        Me.Kinsyu2.TabIndex = 107
        Me.Kinsyu2.Text = "5000"
        Me.Kinsyu2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Genkin3
        '
        Me.Genkin3.BackColor = System.Drawing.Color.MistyRose
        Me.Genkin3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Genkin3.Location = New System.Drawing.Point(136, 224)
        Me.Genkin3.Name = "Genkin3"
        Me.Genkin3.Size = New System.Drawing.Size(55, 19)
        Me.Genkin3.TabIndex = 23
        '
        'Final3
        '
        Me.Final3.BackColor = System.Drawing.Color.Linen
        Me.Final3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Final3.Location = New System.Drawing.Point(92, 224)
        Me.Final3.Name = "Final3"
        Me.Final3.Size = New System.Drawing.Size(43, 19)
        Me.Final3.TabIndex = 13
        '
        'Start3
        '
        Me.Start3.BackColor = System.Drawing.Color.LightYellow
        Me.Start3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Start3.Location = New System.Drawing.Point(48, 224)
        Me.Start3.Name = "Start3"
        Me.Start3.Size = New System.Drawing.Size(43, 19)
        Me.Start3.TabIndex = 3
        '
        'Kinsyu3
        '
        Me.Kinsyu3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kinsyu3.Location = New System.Drawing.Point(10, 224)
        Me.Kinsyu3.Name = "Kinsyu3"
        Me.Kinsyu3.Size = New System.Drawing.Size(37, 18)
        Me.Kinsyu3.TabIndex = 111
        Me.Kinsyu3.Text = "2000"
        Me.Kinsyu3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Genkin4
        '
        Me.Genkin4.BackColor = System.Drawing.Color.MistyRose
        Me.Genkin4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Genkin4.Location = New System.Drawing.Point(136, 249)
        Me.Genkin4.Name = "Genkin4"
        Me.Genkin4.Size = New System.Drawing.Size(55, 19)
        Me.Genkin4.TabIndex = 24
        '
        'Final4
        '
        Me.Final4.BackColor = System.Drawing.Color.Linen
        Me.Final4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Final4.Location = New System.Drawing.Point(92, 249)
        Me.Final4.Name = "Final4"
        Me.Final4.Size = New System.Drawing.Size(43, 19)
        Me.Final4.TabIndex = 14
        '
        'Start4
        '
        Me.Start4.BackColor = System.Drawing.Color.LightYellow
        Me.Start4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Start4.Location = New System.Drawing.Point(48, 249)
        Me.Start4.Name = "Start4"
        Me.Start4.Size = New System.Drawing.Size(43, 19)
        Me.Start4.TabIndex = 4
        '
        'Kinsyu4
        '
        Me.Kinsyu4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kinsyu4.Location = New System.Drawing.Point(10, 249)
        Me.Kinsyu4.Name = "Kinsyu4"
        Me.Kinsyu4.Size = New System.Drawing.Size(37, 18)
        Me.Kinsyu4.TabIndex = 115
        Me.Kinsyu4.Text = "1000"
        Me.Kinsyu4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Genkin5
        '
        Me.Genkin5.BackColor = System.Drawing.Color.MistyRose
        Me.Genkin5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Genkin5.Location = New System.Drawing.Point(136, 274)
        Me.Genkin5.Name = "Genkin5"
        Me.Genkin5.Size = New System.Drawing.Size(55, 19)
        Me.Genkin5.TabIndex = 25
        '
        'Final5
        '
        Me.Final5.BackColor = System.Drawing.Color.Linen
        Me.Final5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Final5.Location = New System.Drawing.Point(92, 274)
        Me.Final5.Name = "Final5"
        Me.Final5.Size = New System.Drawing.Size(43, 19)
        Me.Final5.TabIndex = 15
        '
        'Start5
        '
        Me.Start5.BackColor = System.Drawing.Color.LightYellow
        Me.Start5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Start5.Location = New System.Drawing.Point(48, 274)
        Me.Start5.Name = "Start5"
        Me.Start5.Size = New System.Drawing.Size(43, 19)
        Me.Start5.TabIndex = 5
        '
        'Kinsyu5
        '
        Me.Kinsyu5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kinsyu5.Location = New System.Drawing.Point(10, 274)
        Me.Kinsyu5.Name = "Kinsyu5"
        Me.Kinsyu5.Size = New System.Drawing.Size(37, 18)
        Me.Kinsyu5.TabIndex = 119
        Me.Kinsyu5.Text = "500"
        Me.Kinsyu5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Genkin6
        '
        Me.Genkin6.BackColor = System.Drawing.Color.MistyRose
        Me.Genkin6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Genkin6.Location = New System.Drawing.Point(136, 299)
        Me.Genkin6.Name = "Genkin6"
        Me.Genkin6.Size = New System.Drawing.Size(55, 19)
        Me.Genkin6.TabIndex = 26
        '
        'Final6
        '
        Me.Final6.BackColor = System.Drawing.Color.Linen
        Me.Final6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Final6.Location = New System.Drawing.Point(92, 299)
        Me.Final6.Name = "Final6"
        Me.Final6.Size = New System.Drawing.Size(43, 19)
        Me.Final6.TabIndex = 16
        '
        'Start6
        '
        Me.Start6.BackColor = System.Drawing.Color.LightYellow
        Me.Start6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Start6.Location = New System.Drawing.Point(48, 299)
        Me.Start6.Name = "Start6"
        Me.Start6.Size = New System.Drawing.Size(43, 19)
        Me.Start6.TabIndex = 6
        '
        'Kinsyu6
        '
        Me.Kinsyu6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kinsyu6.Location = New System.Drawing.Point(10, 299)
        Me.Kinsyu6.Name = "Kinsyu6"
        Me.Kinsyu6.Size = New System.Drawing.Size(37, 18)
        Me.Kinsyu6.TabIndex = 123
        Me.Kinsyu6.Text = "100"
        Me.Kinsyu6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Genkin7
        '
        Me.Genkin7.BackColor = System.Drawing.Color.MistyRose
        Me.Genkin7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Genkin7.Location = New System.Drawing.Point(136, 324)
        Me.Genkin7.Name = "Genkin7"
        Me.Genkin7.Size = New System.Drawing.Size(55, 19)
        Me.Genkin7.TabIndex = 27
        '
        'Final7
        '
        Me.Final7.BackColor = System.Drawing.Color.Linen
        Me.Final7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Final7.Location = New System.Drawing.Point(92, 324)
        Me.Final7.Name = "Final7"
        Me.Final7.Size = New System.Drawing.Size(43, 19)
        Me.Final7.TabIndex = 17
        '
        'Start7
        '
        Me.Start7.BackColor = System.Drawing.Color.LightYellow
        Me.Start7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Start7.Location = New System.Drawing.Point(48, 324)
        Me.Start7.Name = "Start7"
        Me.Start7.Size = New System.Drawing.Size(43, 19)
        Me.Start7.TabIndex = 7
        '
        'Kinsyu7
        '
        Me.Kinsyu7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kinsyu7.Location = New System.Drawing.Point(10, 324)
        Me.Kinsyu7.Name = "Kinsyu7"
        Me.Kinsyu7.Size = New System.Drawing.Size(37, 18)
        Me.Kinsyu7.TabIndex = 127
        Me.Kinsyu7.Text = "50"
        Me.Kinsyu7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Genkin8
        '
        Me.Genkin8.BackColor = System.Drawing.Color.MistyRose
        Me.Genkin8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Genkin8.Location = New System.Drawing.Point(136, 349)
        Me.Genkin8.Name = "Genkin8"
        Me.Genkin8.Size = New System.Drawing.Size(55, 19)
        Me.Genkin8.TabIndex = 28
        '
        'Final8
        '
        Me.Final8.BackColor = System.Drawing.Color.Linen
        Me.Final8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Final8.Location = New System.Drawing.Point(92, 349)
        Me.Final8.Name = "Final8"
        Me.Final8.Size = New System.Drawing.Size(43, 19)
        Me.Final8.TabIndex = 18
        '
        'Start8
        '
        Me.Start8.BackColor = System.Drawing.Color.LightYellow
        Me.Start8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Start8.Location = New System.Drawing.Point(48, 349)
        Me.Start8.Name = "Start8"
        Me.Start8.Size = New System.Drawing.Size(43, 19)
        Me.Start8.TabIndex = 8
        '
        'Kinsyu8
        '
        Me.Kinsyu8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kinsyu8.Location = New System.Drawing.Point(10, 349)
        Me.Kinsyu8.Name = "Kinsyu8"
        Me.Kinsyu8.Size = New System.Drawing.Size(37, 18)
        Me.Kinsyu8.TabIndex = 131
        Me.Kinsyu8.Text = "10"
        Me.Kinsyu8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Genkin9
        '
        Me.Genkin9.BackColor = System.Drawing.Color.MistyRose
        Me.Genkin9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Genkin9.Location = New System.Drawing.Point(136, 374)
        Me.Genkin9.Name = "Genkin9"
        Me.Genkin9.Size = New System.Drawing.Size(55, 19)
        Me.Genkin9.TabIndex = 29
        '
        'Final9
        '
        Me.Final9.BackColor = System.Drawing.Color.Linen
        Me.Final9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Final9.Location = New System.Drawing.Point(92, 374)
        Me.Final9.Name = "Final9"
        Me.Final9.Size = New System.Drawing.Size(43, 19)
        Me.Final9.TabIndex = 19
        '
        'Start9
        '
        Me.Start9.BackColor = System.Drawing.Color.LightYellow
        Me.Start9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Start9.Location = New System.Drawing.Point(48, 374)
        Me.Start9.Name = "Start9"
        Me.Start9.Size = New System.Drawing.Size(43, 19)
        Me.Start9.TabIndex = 9
        '
        'Kinsyu9
        '
        Me.Kinsyu9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kinsyu9.Location = New System.Drawing.Point(10, 374)
        Me.Kinsyu9.Name = "Kinsyu9"
        Me.Kinsyu9.Size = New System.Drawing.Size(37, 18)
        Me.Kinsyu9.TabIndex = 135
        Me.Kinsyu9.Text = "5"
        Me.Kinsyu9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Genkin10
        '
        Me.Genkin10.BackColor = System.Drawing.Color.MistyRose
        Me.Genkin10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Genkin10.Location = New System.Drawing.Point(136, 399)
        Me.Genkin10.Name = "Genkin10"
        Me.Genkin10.Size = New System.Drawing.Size(55, 19)
        Me.Genkin10.TabIndex = 30
        '
        'Final10
        '
        Me.Final10.BackColor = System.Drawing.Color.Linen
        Me.Final10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Final10.Location = New System.Drawing.Point(92, 399)
        Me.Final10.Name = "Final10"
        Me.Final10.Size = New System.Drawing.Size(43, 19)
        Me.Final10.TabIndex = 20
        '
        'Start10
        '
        Me.Start10.BackColor = System.Drawing.Color.LightYellow
        Me.Start10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Start10.Location = New System.Drawing.Point(48, 399)
        Me.Start10.Name = "Start10"
        Me.Start10.Size = New System.Drawing.Size(43, 19)
        Me.Start10.TabIndex = 10
        '
        'Kinsyu10
        '
        Me.Kinsyu10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kinsyu10.Location = New System.Drawing.Point(10, 399)
        Me.Kinsyu10.Name = "Kinsyu10"
        Me.Kinsyu10.Size = New System.Drawing.Size(37, 18)
        Me.Kinsyu10.TabIndex = 139
        Me.Kinsyu10.Text = "1"
        Me.Kinsyu10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '現金有高
        '
        Me.現金有高.BackColor = System.Drawing.Color.MistyRose
        Me.現金有高.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.現金有高.Location = New System.Drawing.Point(136, 421)
        Me.現金有高.Name = "現金有高"
        Me.現金有高.Size = New System.Drawing.Size(55, 23)
        Me.現金有高.TabIndex = 146
        Me.現金有高.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '締め合計金額
        '
        Me.締め合計金額.BackColor = System.Drawing.Color.Linen
        Me.締め合計金額.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.締め合計金額.Location = New System.Drawing.Point(92, 421)
        Me.締め合計金額.Name = "締め合計金額"
        Me.締め合計金額.Size = New System.Drawing.Size(43, 23)
        Me.締め合計金額.TabIndex = 145
        Me.締め合計金額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '初期合計金額
        '
        Me.初期合計金額.BackColor = System.Drawing.Color.LightYellow
        Me.初期合計金額.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.初期合計金額.Location = New System.Drawing.Point(48, 421)
        Me.初期合計金額.Name = "初期合計金額"
        Me.初期合計金額.Size = New System.Drawing.Size(43, 23)
        Me.初期合計金額.TabIndex = 144
        Me.初期合計金額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(10, 421)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 23)
        Me.Label18.TabIndex = 143
        Me.Label18.Text = "合計"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(12, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 14)
        Me.Label5.TabIndex = 147
        Me.Label5.Text = "金種計算"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Hiduke
        '
        Me.Hiduke.AutoSize = True
        Me.Hiduke.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Hiduke.Location = New System.Drawing.Point(1, 123)
        Me.Hiduke.Name = "Hiduke"
        Me.Hiduke.Size = New System.Drawing.Size(31, 14)
        Me.Hiduke.TabIndex = 148
        Me.Hiduke.Text = "日付"
        Me.Hiduke.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Hiduke.Visible = False
        '
        'DGV_syuusi
        '
        Me.DGV_syuusi.AllowUserToAddRows = False
        Me.DGV_syuusi.AllowUserToDeleteRows = False
        Me.DGV_syuusi.AllowUserToOrderColumns = True
        Me.DGV_syuusi.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DGV_syuusi.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DGV_syuusi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_syuusi.Location = New System.Drawing.Point(197, 28)
        Me.DGV_syuusi.Name = "DGV_syuusi"
        Me.DGV_syuusi.ReadOnly = True
        Me.DGV_syuusi.RowHeadersVisible = False
        Me.DGV_syuusi.RowTemplate.Height = 21
        Me.DGV_syuusi.Size = New System.Drawing.Size(255, 494)
        Me.DGV_syuusi.TabIndex = 150
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(100, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 14)
        Me.Label6.TabIndex = 151
        Me.Label6.Text = "売上計"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(100, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 14)
        Me.Label7.TabIndex = 152
        Me.Label7.Text = "収入計"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(100, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 14)
        Me.Label8.TabIndex = 153
        Me.Label8.Text = "支出計"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Uriage
        '
        Me.Uriage.AutoSize = True
        Me.Uriage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Uriage.Location = New System.Drawing.Point(142, 66)
        Me.Uriage.Name = "Uriage"
        Me.Uriage.Size = New System.Drawing.Size(49, 14)
        Me.Uriage.TabIndex = 154
        Me.Uriage.Text = "0000000"
        Me.Uriage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Syuunyuu
        '
        Me.Syuunyuu.AutoSize = True
        Me.Syuunyuu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Syuunyuu.Location = New System.Drawing.Point(142, 84)
        Me.Syuunyuu.Name = "Syuunyuu"
        Me.Syuunyuu.Size = New System.Drawing.Size(49, 14)
        Me.Syuunyuu.TabIndex = 155
        Me.Syuunyuu.Text = "0000000"
        Me.Syuunyuu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Sisyutu
        '
        Me.Sisyutu.AutoSize = True
        Me.Sisyutu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sisyutu.Location = New System.Drawing.Point(142, 102)
        Me.Sisyutu.Name = "Sisyutu"
        Me.Sisyutu.Size = New System.Drawing.Size(49, 14)
        Me.Sisyutu.TabIndex = 156
        Me.Sisyutu.Text = "0000000"
        Me.Sisyutu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(143, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 18)
        Me.Label9.TabIndex = 157
        Me.Label9.Text = "10000"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label9.Visible = False
        '
        'ReziSagaku
        '
        Me.ReziSagaku.BackColor = System.Drawing.Color.Linen
        Me.ReziSagaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ReziSagaku.Location = New System.Drawing.Point(73, 473)
        Me.ReziSagaku.Name = "ReziSagaku"
        Me.ReziSagaku.Size = New System.Drawing.Size(63, 23)
        Me.ReziSagaku.TabIndex = 158
        Me.ReziSagaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GenkinSagaku
        '
        Me.GenkinSagaku.BackColor = System.Drawing.Color.MistyRose
        Me.GenkinSagaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GenkinSagaku.Location = New System.Drawing.Point(137, 473)
        Me.GenkinSagaku.Name = "GenkinSagaku"
        Me.GenkinSagaku.Size = New System.Drawing.Size(55, 23)
        Me.GenkinSagaku.TabIndex = 160
        Me.GenkinSagaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Goukei
        '
        Me.Goukei.AutoSize = True
        Me.Goukei.BackColor = System.Drawing.Color.AliceBlue
        Me.Goukei.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Goukei.Location = New System.Drawing.Point(142, 122)
        Me.Goukei.Name = "Goukei"
        Me.Goukei.Size = New System.Drawing.Size(49, 14)
        Me.Goukei.TabIndex = 162
        Me.Goukei.Text = "0000000"
        Me.Goukei.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.AliceBlue
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(100, 122)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 14)
        Me.Label11.TabIndex = 161
        Me.Label11.Text = "総　計"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.MistyRose
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Location = New System.Drawing.Point(136, 447)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 23)
        Me.Button2.TabIndex = 159
        Me.Button2.Text = "検算"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Linen
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Location = New System.Drawing.Point(91, 447)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(44, 23)
        Me.Button1.TabIndex = 149
        Me.Button1.Text = "検算"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AllowMerge = False
        Me.MenuStrip1.BackgroundImage = Global.Carte.My.Resources.Resources.ggray
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel8, Me.ToolStripLabel15, Me.保存, Me.ToolStripLabel11, Me.ToolStripLabel7, Me.データクリア, Me.ToolStripLabel6, Me.ToolStripLabel9, Me.印刷, Me.ToolStripLabel10, Me.削除, Me.同じ, Me.Title, Me.ToolStripLabel14, Me.ToolStripLabel12})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(460, 24)
        Me.MenuStrip1.TabIndex = 98
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.ToolStripLabel8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel8.Text = " "
        '
        'ToolStripLabel15
        '
        Me.ToolStripLabel15.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel15.Name = "ToolStripLabel15"
        Me.ToolStripLabel15.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel15.Text = " "
        '
        '保存
        '
        Me.保存.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.保存.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.保存.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.保存.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.保存.Image = CType(resources.GetObject("保存.Image"), System.Drawing.Image)
        Me.保存.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.保存.Name = "保存"
        Me.保存.Size = New System.Drawing.Size(42, 17)
        Me.保存.Text = "閉じる"
        '
        'ToolStripLabel11
        '
        Me.ToolStripLabel11.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel11.Name = "ToolStripLabel11"
        Me.ToolStripLabel11.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel11.Text = " "
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel7.Text = " "
        '
        'データクリア
        '
        Me.データクリア.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.データクリア.AutoSize = False
        Me.データクリア.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.データクリア.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.データクリア.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.データクリア.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.データクリア.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.データクリア.Image = CType(resources.GetObject("データクリア.Image"), System.Drawing.Image)
        Me.データクリア.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.データクリア.Name = "データクリア"
        Me.データクリア.Size = New System.Drawing.Size(67, 17)
        Me.データクリア.Text = "データクリア"
        Me.データクリア.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel6.Text = " "
        Me.ToolStripLabel6.Visible = False
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel9.Text = " "
        '
        '印刷
        '
        Me.印刷.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.印刷.AutoSize = False
        Me.印刷.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.印刷.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.印刷.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.印刷.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.印刷.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.印刷.Image = CType(resources.GetObject("印刷.Image"), System.Drawing.Image)
        Me.印刷.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.印刷.Name = "印刷"
        Me.印刷.Size = New System.Drawing.Size(35, 17)
        Me.印刷.Text = "印刷"
        Me.印刷.ToolTipText = "印刷"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel10.Text = " "
        '
        '削除
        '
        Me.削除.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.削除.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.削除.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.削除.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.削除.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.削除.Image = CType(resources.GetObject("削除.Image"), System.Drawing.Image)
        Me.削除.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.削除.Name = "削除"
        Me.削除.Size = New System.Drawing.Size(58, 17)
        Me.削除.Text = "一つ削除"
        Me.削除.Visible = False
        '
        '同じ
        '
        Me.同じ.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.同じ.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.同じ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.同じ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.同じ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.同じ.Image = CType(resources.GetObject("同じ.Image"), System.Drawing.Image)
        Me.同じ.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.同じ.Name = "同じ"
        Me.同じ.Size = New System.Drawing.Size(67, 17)
        Me.同じ.Text = "前回と同じ"
        Me.同じ.Visible = False
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(57, 17)
        Me.Title.Text = "金種計算"
        '
        'ToolStripLabel14
        '
        Me.ToolStripLabel14.BackgroundImage = Global.Carte.My.Resources.Resources.ggray_revev
        Me.ToolStripLabel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel14.Name = "ToolStripLabel14"
        Me.ToolStripLabel14.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel14.Text = " "
        '
        'ToolStripLabel12
        '
        Me.ToolStripLabel12.Name = "ToolStripLabel12"
        Me.ToolStripLabel12.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripLabel12.Text = " "
        '
        'プリンタ設定
        '
        Me.プリンタ設定.BackColor = System.Drawing.Color.Ivory
        Me.プリンタ設定.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.プリンタ設定.Controls.Add(Me.ComboBox1)
        Me.プリンタ設定.Controls.Add(Me.P_Dialog)
        Me.プリンタ設定.Controls.Add(Me.Label58)
        Me.プリンタ設定.Controls.Add(Me.prnName)
        Me.プリンタ設定.Controls.Add(Me.Label59)
        Me.プリンタ設定.Controls.Add(Me.Label71)
        Me.プリンタ設定.Location = New System.Drawing.Point(1, 525)
        Me.プリンタ設定.Name = "プリンタ設定"
        Me.プリンタ設定.Size = New System.Drawing.Size(451, 111)
        Me.プリンタ設定.TabIndex = 163
        '
        'ComboBox1
        '
        Me.ComboBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.Carte.My.MySettings.Default, "Denomination_prn_Paper", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(41, 53)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(403, 20)
        Me.ComboBox1.TabIndex = 165
        Me.ComboBox1.Text = Global.Carte.My.MySettings.Default.Denomination_prn_Paper
        '
        'P_Dialog
        '
        Me.P_Dialog.Location = New System.Drawing.Point(3, 79)
        Me.P_Dialog.Name = "P_Dialog"
        Me.P_Dialog.Size = New System.Drawing.Size(441, 23)
        Me.P_Dialog.TabIndex = 164
        Me.P_Dialog.Text = "プリンタ詳細設定"
        Me.P_Dialog.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(3, 27)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(38, 12)
        Me.Label58.TabIndex = 163
        Me.Label58.Text = "プリンタ"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prnName
        '
        Me.prnName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.Carte.My.MySettings.Default, "Denomination_prn_Name", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.prnName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.prnName.FormattingEnabled = True
        Me.prnName.Location = New System.Drawing.Point(43, 24)
        Me.prnName.Name = "prnName"
        Me.prnName.Size = New System.Drawing.Size(401, 20)
        Me.prnName.TabIndex = 162
        Me.prnName.Text = Global.Carte.My.MySettings.Default.Denomination_prn_Name
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(5, 56)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 12)
        Me.Label59.TabIndex = 161
        Me.Label59.Text = "用紙"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Ivory
        Me.Label71.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Green
        Me.Label71.Location = New System.Drawing.Point(1, 4)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(68, 12)
        Me.Label71.TabIndex = 10
        Me.Label71.Text = "プリンタ設定"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(9, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 18)
        Me.Label10.TabIndex = 164
        Me.Label10.Text = "日　付"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Linen
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(10, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 14)
        Me.Label12.TabIndex = 165
        Me.Label12.Text = "先月からの繰越"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tukihazime
        '
        Me.Tukihazime.BackColor = System.Drawing.Color.Linen
        Me.Tukihazime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tukihazime.Location = New System.Drawing.Point(38, 84)
        Me.Tukihazime.Name = "Tukihazime"
        Me.Tukihazime.Size = New System.Drawing.Size(55, 14)
        Me.Tukihazime.TabIndex = 166
        Me.Tukihazime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tukizime
        '
        Me.Tukizime.BackColor = System.Drawing.Color.LightYellow
        Me.Tukizime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tukizime.Location = New System.Drawing.Point(38, 122)
        Me.Tukizime.Name = "Tukizime"
        Me.Tukizime.Size = New System.Drawing.Size(55, 14)
        Me.Tukizime.TabIndex = 167
        Me.Tukizime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.LightYellow
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(18, 102)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 14)
        Me.Label13.TabIndex = 168
        Me.Label13.Text = "翌月への繰越"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(10, 473)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 23)
        Me.Label14.TabIndex = 169
        Me.Label14.Text = "検算結果"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        '日付
        '
        Me.日付.Location = New System.Drawing.Point(48, 39)
        Me.日付.Name = "日付"
        Me.日付.Size = New System.Drawing.Size(144, 19)
        Me.日付.TabIndex = 170
        '
        'inp金種
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(460, 645)
        Me.Controls.Add(Me.日付)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Tukizime)
        Me.Controls.Add(Me.Tukihazime)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.プリンタ設定)
        Me.Controls.Add(Me.Goukei)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GenkinSagaku)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ReziSagaku)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Sisyutu)
        Me.Controls.Add(Me.Syuunyuu)
        Me.Controls.Add(Me.Uriage)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DGV_syuusi)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.現金有高)
        Me.Controls.Add(Me.締め合計金額)
        Me.Controls.Add(Me.初期合計金額)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Genkin10)
        Me.Controls.Add(Me.Final10)
        Me.Controls.Add(Me.Start10)
        Me.Controls.Add(Me.Kinsyu10)
        Me.Controls.Add(Me.Genkin9)
        Me.Controls.Add(Me.Final9)
        Me.Controls.Add(Me.Start9)
        Me.Controls.Add(Me.Kinsyu9)
        Me.Controls.Add(Me.Genkin8)
        Me.Controls.Add(Me.Final8)
        Me.Controls.Add(Me.Start8)
        Me.Controls.Add(Me.Kinsyu8)
        Me.Controls.Add(Me.Genkin7)
        Me.Controls.Add(Me.Final7)
        Me.Controls.Add(Me.Start7)
        Me.Controls.Add(Me.Kinsyu7)
        Me.Controls.Add(Me.Genkin6)
        Me.Controls.Add(Me.Final6)
        Me.Controls.Add(Me.Start6)
        Me.Controls.Add(Me.Kinsyu6)
        Me.Controls.Add(Me.Genkin5)
        Me.Controls.Add(Me.Final5)
        Me.Controls.Add(Me.Start5)
        Me.Controls.Add(Me.Kinsyu5)
        Me.Controls.Add(Me.Genkin4)
        Me.Controls.Add(Me.Final4)
        Me.Controls.Add(Me.Start4)
        Me.Controls.Add(Me.Kinsyu4)
        Me.Controls.Add(Me.Genkin3)
        Me.Controls.Add(Me.Final3)
        Me.Controls.Add(Me.Start3)
        Me.Controls.Add(Me.Kinsyu3)
        Me.Controls.Add(Me.Genkin2)
        Me.Controls.Add(Me.Final2)
        Me.Controls.Add(Me.Start2)
        Me.Controls.Add(Me.Kinsyu2)
        Me.Controls.Add(Me.Genkin1)
        Me.Controls.Add(Me.Final1)
        Me.Controls.Add(Me.Start1)
        Me.Controls.Add(Me.Kinsyu1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Hiduke)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "inp金種"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "金種計算"
        Me.TopMost = True
        CType(Me.DGV_syuusi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.プリンタ設定.ResumeLayout(False)
        Me.プリンタ設定.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel15 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents データクリア As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 印刷 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 削除 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 同じ As System.Windows.Forms.ToolStripButton
    Friend WithEvents Title As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Kinsyu1 As System.Windows.Forms.Label
    Friend WithEvents Start1 As System.Windows.Forms.TextBox
    Friend WithEvents Final1 As System.Windows.Forms.TextBox
    Friend WithEvents Genkin1 As System.Windows.Forms.TextBox
    Friend WithEvents Genkin2 As System.Windows.Forms.TextBox
    Friend WithEvents Final2 As System.Windows.Forms.TextBox
    Friend WithEvents Start2 As System.Windows.Forms.TextBox
    Friend WithEvents Kinsyu2 As System.Windows.Forms.Label
    Friend WithEvents Genkin3 As System.Windows.Forms.TextBox
    Friend WithEvents Final3 As System.Windows.Forms.TextBox
    Friend WithEvents Start3 As System.Windows.Forms.TextBox
    Friend WithEvents Kinsyu3 As System.Windows.Forms.Label
    Friend WithEvents Genkin4 As System.Windows.Forms.TextBox
    Friend WithEvents Final4 As System.Windows.Forms.TextBox
    Friend WithEvents Start4 As System.Windows.Forms.TextBox
    Friend WithEvents Kinsyu4 As System.Windows.Forms.Label
    Friend WithEvents Genkin5 As System.Windows.Forms.TextBox
    Friend WithEvents Final5 As System.Windows.Forms.TextBox
    Friend WithEvents Start5 As System.Windows.Forms.TextBox
    Friend WithEvents Kinsyu5 As System.Windows.Forms.Label
    Friend WithEvents Genkin6 As System.Windows.Forms.TextBox
    Friend WithEvents Final6 As System.Windows.Forms.TextBox
    Friend WithEvents Start6 As System.Windows.Forms.TextBox
    Friend WithEvents Kinsyu6 As System.Windows.Forms.Label
    Friend WithEvents Genkin7 As System.Windows.Forms.TextBox
    Friend WithEvents Final7 As System.Windows.Forms.TextBox
    Friend WithEvents Start7 As System.Windows.Forms.TextBox
    Friend WithEvents Kinsyu7 As System.Windows.Forms.Label
    Friend WithEvents Genkin8 As System.Windows.Forms.TextBox
    Friend WithEvents Final8 As System.Windows.Forms.TextBox
    Friend WithEvents Start8 As System.Windows.Forms.TextBox
    Friend WithEvents Kinsyu8 As System.Windows.Forms.Label
    Friend WithEvents Genkin9 As System.Windows.Forms.TextBox
    Friend WithEvents Final9 As System.Windows.Forms.TextBox
    Friend WithEvents Start9 As System.Windows.Forms.TextBox
    Friend WithEvents Kinsyu9 As System.Windows.Forms.Label
    Friend WithEvents Genkin10 As System.Windows.Forms.TextBox
    Friend WithEvents Final10 As System.Windows.Forms.TextBox
    Friend WithEvents Start10 As System.Windows.Forms.TextBox
    Friend WithEvents Kinsyu10 As System.Windows.Forms.Label
    Friend WithEvents Genkin As System.Windows.Forms.Label
    Friend WithEvents Final As System.Windows.Forms.Label
    Friend WithEvents 初期合計金額 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents 締め合計金額 As System.Windows.Forms.Label
    Friend WithEvents 現金有高 As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Hiduke As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DGV_syuusi As System.Windows.Forms.DataGridView
    Friend WithEvents 摘要DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 収支DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sisyutu As System.Windows.Forms.Label
    Friend WithEvents Syuunyuu As System.Windows.Forms.Label
    Friend WithEvents Uriage As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GenkinSagaku As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ReziSagaku As System.Windows.Forms.Label
    Friend WithEvents Goukei As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents プリンタ設定 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents P_Dialog As System.Windows.Forms.Button
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents prnName As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Tukizime As System.Windows.Forms.Label
    Friend WithEvents Tukihazime As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents 日付 As System.Windows.Forms.DateTimePicker
End Class
