<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WB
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WB))
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.frmClose = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.Minimise = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.Title = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.TimDocumentComp = New System.Windows.Forms.Timer(Me.components)
        Me.Web = New System.Windows.Forms.WebBrowser()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AllowMerge = False
        Me.MenuStrip2.BackgroundImage = My.Resources.Resources.ygray
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripLabel4, Me.ToolStripLabel9, Me.frmClose, Me.ToolStripLabel10, Me.Minimise, Me.ToolStripLabel6, Me.Title, Me.ToolStripLabel1, Me.ToolStripLabel5})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(824, 30)
        Me.MenuStrip2.TabIndex = 120
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel2.Enabled = False
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(10, 23)
        Me.ToolStripLabel2.Text = " "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(0, 23)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(10, 23)
        Me.ToolStripLabel9.Text = " "
        '
        'frmClose
        '
        Me.frmClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.frmClose.AutoSize = False
        Me.frmClose.BackColor = System.Drawing.Color.Transparent
        Me.frmClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.frmClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.frmClose.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.frmClose.Image = My.Resources.Resources.button_grey_close
        Me.frmClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.frmClose.Name = "frmClose"
        Me.frmClose.Size = New System.Drawing.Size(23, 23)
        Me.frmClose.Text = "X"
        Me.frmClose.ToolTipText = "終了"
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(10, 23)
        Me.ToolStripLabel10.Text = " "
        '
        'Minimise
        '
        Me.Minimise.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Minimise.AutoSize = False
        Me.Minimise.BackColor = System.Drawing.Color.Transparent
        Me.Minimise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Minimise.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Minimise.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Minimise.Image = My.Resources.Resources.button_grey_delete
        Me.Minimise.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Minimise.Name = "Minimise"
        Me.Minimise.Size = New System.Drawing.Size(23, 23)
        Me.Minimise.Text = "＿"
        Me.Minimise.ToolTipText = "最小"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(10, 23)
        Me.ToolStripLabel6.Text = " "
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(55, 23)
        Me.Title.Text = " プラウザ "
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackgroundImage = My.Resources.Resources.ggray_revev
        Me.ToolStripLabel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripLabel1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel1.Enabled = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(10, 23)
        Me.ToolStripLabel1.Text = " "
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(10, 23)
        Me.ToolStripLabel5.Text = " "
        '
        'TimDocumentComp
        '
        Me.TimDocumentComp.Interval = 500
        '
        'Web
        '
        Me.Web.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Web.Location = New System.Drawing.Point(0, 0)
        Me.Web.MinimumSize = New System.Drawing.Size(20, 20)
        Me.Web.Name = "Web"
        Me.Web.Size = New System.Drawing.Size(824, 600)
        Me.Web.TabIndex = 0
        '
        'WB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 600)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.Web)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 2)
        Me.MinimumSize = New System.Drawing.Size(10, 10)
        Me.Name = "WB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WB"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Web As WebBrowser
    Friend WithEvents MenuStrip2 As MenuStrip
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents ToolStripLabel4 As ToolStripLabel
    Friend WithEvents ToolStripLabel9 As ToolStripLabel
    Friend WithEvents ToolStripLabel10 As ToolStripLabel
    Friend WithEvents ToolStripLabel5 As ToolStripLabel
    Friend WithEvents ToolStripLabel6 As ToolStripLabel
    Friend WithEvents Title As ToolStripLabel
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents Minimise As ToolStripButton
    Friend WithEvents frmClose As ToolStripButton
    Friend WithEvents TimDocumentComp As Timer
End Class
