<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setSQL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(setSQL))
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SqlText = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SQLServerName = New System.Windows.Forms.TextBox()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(0, 0)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.Size = New System.Drawing.Size(926, 189)
        Me.DGV.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 213)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SQL 設定文字列"
        '
        'SqlText
        '
        Me.SqlText.AutoSize = True
        Me.SqlText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SqlText.Location = New System.Drawing.Point(120, 213)
        Me.SqlText.Name = "SqlText"
        Me.SqlText.Size = New System.Drawing.Size(2, 14)
        Me.SqlText.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 237)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "SQL サーバ"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(798, 234)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "終　了"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(798, 204)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 23)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "店舗フォルダの選択"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'SQLServerName
        '
        Me.SQLServerName.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SQLName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SQLServerName.Location = New System.Drawing.Point(83, 234)
        Me.SQLServerName.Name = "SQLServerName"
        Me.SQLServerName.Size = New System.Drawing.Size(100, 19)
        Me.SQLServerName.TabIndex = 7
        Me.SQLServerName.Text = My.MySettings.Default.SQLName
        '
        'setSQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 268)
        Me.Controls.Add(Me.SQLServerName)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SqlText)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DGV)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "setSQL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SQLサーバの指定をお願いします。サーバ名をクリックしてください。"
        Me.TopMost = True
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents SqlText As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents SQLServerName As TextBox
End Class
