<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataMess
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataMess))
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Mess2 = New System.Windows.Forms.Label()
        Me.Mess1 = New System.Windows.Forms.Label()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.PB2 = New System.Windows.Forms.ProgressBar()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Bar1 = New System.Windows.Forms.ProgressBar()
        Me.Bar2 = New System.Windows.Forms.ProgressBar()
        Me.Bar3 = New System.Windows.Forms.ProgressBar()
        Me.Bar4 = New System.Windows.Forms.ProgressBar()
        Me.Bar5 = New System.Windows.Forms.ProgressBar()
        Me.Bar6 = New System.Windows.Forms.ProgressBar()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer
        '
        Me.Timer.Interval = 10
        '
        'Mess2
        '
        Me.Mess2.BackColor = System.Drawing.Color.Transparent
        Me.Mess2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mess2.ForeColor = System.Drawing.Color.Ivory
        Me.Mess2.Location = New System.Drawing.Point(5, 39)
        Me.Mess2.Name = "Mess2"
        Me.Mess2.Size = New System.Drawing.Size(347, 12)
        Me.Mess2.TabIndex = 10
        Me.Mess2.Text = "－　Salon Appli B 起動します　－" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Mess2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mess1
        '
        Me.Mess1.BackColor = System.Drawing.Color.Transparent
        Me.Mess1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mess1.ForeColor = System.Drawing.Color.SkyBlue
        Me.Mess1.Location = New System.Drawing.Point(5, 4)
        Me.Mess1.Name = "Mess1"
        Me.Mess1.Size = New System.Drawing.Size(349, 15)
        Me.Mess1.TabIndex = 9
        Me.Mess1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cancel
        '
        Me.Cancel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Cancel.BackColor = System.Drawing.Color.Black
        Me.Cancel.ForeColor = System.Drawing.Color.White
        Me.Cancel.Location = New System.Drawing.Point(277, 84)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Cancel.TabIndex = 11
        Me.Cancel.Text = "中　止"
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'PB
        '
        Me.PB.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PB.BackColor = System.Drawing.Color.Black
        Me.PB.ForeColor = System.Drawing.Color.Honeydew
        Me.PB.Location = New System.Drawing.Point(4, 168)
        Me.PB.Maximum = 120
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(348, 1)
        Me.PB.Step = 1
        Me.PB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB.TabIndex = 3
        Me.PB.Visible = False
        '
        'PB2
        '
        Me.PB2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PB2.BackColor = System.Drawing.Color.Black
        Me.PB2.ForeColor = System.Drawing.Color.Honeydew
        Me.PB2.Location = New System.Drawing.Point(6, 175)
        Me.PB2.Maximum = 50
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(348, 1)
        Me.PB2.Step = 1
        Me.PB2.TabIndex = 12
        Me.PB2.Visible = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.LightSeaGreen
        Me.Button41.Location = New System.Drawing.Point(20, 83)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(75, 23)
        Me.Button41.TabIndex = 55
        Me.Button41.Text = "Button41"
        Me.Button41.UseVisualStyleBackColor = False
        Me.Button41.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.ggray_revev
        Me.PictureBox1.Location = New System.Drawing.Point(7, 37)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(337, 15)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 56
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Bar1
        '
        Me.Bar1.ForeColor = System.Drawing.Color.Gold
        Me.Bar1.Location = New System.Drawing.Point(1, 66)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(359, 2)
        Me.Bar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Bar1.TabIndex = 57
        Me.Bar1.Visible = False
        '
        'Bar2
        '
        Me.Bar2.ForeColor = System.Drawing.Color.Gold
        Me.Bar2.Location = New System.Drawing.Point(1, 69)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(359, 2)
        Me.Bar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Bar2.TabIndex = 58
        Me.Bar2.Visible = False
        '
        'Bar3
        '
        Me.Bar3.ForeColor = System.Drawing.Color.Gold
        Me.Bar3.Location = New System.Drawing.Point(1, 72)
        Me.Bar3.Name = "Bar3"
        Me.Bar3.Size = New System.Drawing.Size(359, 2)
        Me.Bar3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Bar3.TabIndex = 59
        Me.Bar3.Visible = False
        '
        'Bar4
        '
        Me.Bar4.ForeColor = System.Drawing.Color.Gold
        Me.Bar4.Location = New System.Drawing.Point(1, 75)
        Me.Bar4.Name = "Bar4"
        Me.Bar4.Size = New System.Drawing.Size(359, 2)
        Me.Bar4.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Bar4.TabIndex = 60
        Me.Bar4.Visible = False
        '
        'Bar5
        '
        Me.Bar5.ForeColor = System.Drawing.Color.Gold
        Me.Bar5.Location = New System.Drawing.Point(1, 78)
        Me.Bar5.Name = "Bar5"
        Me.Bar5.Size = New System.Drawing.Size(359, 2)
        Me.Bar5.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Bar5.TabIndex = 61
        Me.Bar5.Visible = False
        '
        'Bar6
        '
        Me.Bar6.ForeColor = System.Drawing.Color.Gold
        Me.Bar6.Location = New System.Drawing.Point(1, 81)
        Me.Bar6.Name = "Bar6"
        Me.Bar6.Size = New System.Drawing.Size(359, 2)
        Me.Bar6.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.Bar6.TabIndex = 62
        Me.Bar6.Visible = False
        '
        'DataMess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(356, 118)
        Me.Controls.Add(Me.Bar6)
        Me.Controls.Add(Me.Bar5)
        Me.Controls.Add(Me.Bar4)
        Me.Controls.Add(Me.Bar3)
        Me.Controls.Add(Me.Bar2)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.PB2)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.PB)
        Me.Controls.Add(Me.Mess2)
        Me.Controls.Add(Me.Mess1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DataMess"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Mess2 As System.Windows.Forms.Label
    Friend WithEvents Mess1 As System.Windows.Forms.Label
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents PB2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Bar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Bar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Bar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents Bar4 As System.Windows.Forms.ProgressBar
    Friend WithEvents Bar5 As System.Windows.Forms.ProgressBar
    Friend WithEvents Bar6 As System.Windows.Forms.ProgressBar
End Class
