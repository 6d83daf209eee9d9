<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Start
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Start))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblType = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Mess = New System.Windows.Forms.Label()
        Me.setData = New System.Windows.Forms.Button()
        Me.SrchDataDir = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StartMess = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.Version2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'BackgroundWorker
        '
        Me.BackgroundWorker.WorkerReportsProgress = True
        Me.BackgroundWorker.WorkerSupportsCancellation = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(105, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Salon Appli"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblType
        '
        Me.LblType.AutoSize = True
        Me.LblType.Font = New System.Drawing.Font("ＭＳ ゴシック", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblType.ForeColor = System.Drawing.Color.White
        Me.LblType.Location = New System.Drawing.Point(252, 58)
        Me.LblType.Name = "LblType"
        Me.LblType.Size = New System.Drawing.Size(91, 97)
        Me.LblType.TabIndex = 1
        Me.LblType.Text = "B"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(413, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "clinical records"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(2, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(2, 621)
        Me.ProgressBar1.TabIndex = 3
        Me.ProgressBar1.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.ForeColor = System.Drawing.Color.Red
        Me.ProgressBar2.Location = New System.Drawing.Point(36, 234)
        Me.ProgressBar2.Maximum = 50
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(348, 2)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.TabIndex = 4
        Me.ProgressBar2.Visible = False
        '
        'Mess
        '
        Me.Mess.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mess.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Mess.Location = New System.Drawing.Point(5, 190)
        Me.Mess.Name = "Mess"
        Me.Mess.Size = New System.Drawing.Size(413, 23)
        Me.Mess.TabIndex = 5
        Me.Mess.Text = "for Beauty,Barber"
        Me.Mess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'setData
        '
        Me.setData.ForeColor = System.Drawing.Color.White
        Me.setData.Location = New System.Drawing.Point(155, 547)
        Me.setData.Name = "setData"
        Me.setData.Size = New System.Drawing.Size(103, 23)
        Me.setData.TabIndex = 6
        Me.setData.Text = "データ位置の設定"
        Me.setData.UseVisualStyleBackColor = False
        Me.setData.Visible = False
        '
        'SrchDataDir
        '
        Me.SrchDataDir.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "AppDir", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SrchDataDir.Location = New System.Drawing.Point(36, 576)
        Me.SrchDataDir.Name = "SrchDataDir"
        Me.SrchDataDir.ReadOnly = True
        Me.SrchDataDir.Size = New System.Drawing.Size(348, 19)
        Me.SrchDataDir.TabIndex = 120
        Me.SrchDataDir.Text = My.MySettings.Default.AppDir
        Me.SrchDataDir.Visible = False
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(155, 518)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(103, 23)
        Me.Button1.TabIndex = 121
        Me.Button1.Text = "SQLサーバの設定"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'StartMess
        '
        Me.StartMess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StartMess.ForeColor = System.Drawing.Color.White
        Me.StartMess.Location = New System.Drawing.Point(0, 0)
        Me.StartMess.Name = "StartMess"
        Me.StartMess.Size = New System.Drawing.Size(420, 640)
        Me.StartMess.TabIndex = 0
        Me.StartMess.Visible = False
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.ForeColor = System.Drawing.Color.White
        Me.Version.Location = New System.Drawing.Point(169, 131)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(0, 12)
        Me.Version.TabIndex = 122
        '
        'Version2
        '
        Me.Version2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Version2.ForeColor = System.Drawing.Color.Beige
        Me.Version2.Location = New System.Drawing.Point(5, 260)
        Me.Version2.Name = "Version2"
        Me.Version2.Size = New System.Drawing.Size(413, 23)
        Me.Version2.TabIndex = 123
        Me.Version2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Version2.UseMnemonic = False
        '
        'Start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(420, 640)
        Me.Controls.Add(Me.Version2)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.SrchDataDir)
        Me.Controls.Add(Me.setData)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblType)
        Me.Controls.Add(Me.Mess)
        Me.Controls.Add(Me.StartMess)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Start"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "START"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label1 As Label
    Friend WithEvents LblType As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents Mess As Label
    Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents setData As Button
    Friend WithEvents SrchDataDir As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents StartMess As Label
    Friend WithEvents Version As Label
    Friend WithEvents Version2 As Label
End Class
