<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackUp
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Mess3 = New System.Windows.Forms.Label()
        Me.Mess2 = New System.Windows.Forms.Label()
        Me.Mess1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lblSqlName = New System.Windows.Forms.Label()
        Me.lblAppDir = New System.Windows.Forms.Label()
        Me.lblBackUpDir = New System.Windows.Forms.Label()
        Me.lblKakunin = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Mess3)
        Me.GroupBox1.Controls.Add(Me.Mess2)
        Me.GroupBox1.Controls.Add(Me.Mess1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(418, 69)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Mess3
        '
        Me.Mess3.Location = New System.Drawing.Point(6, 32)
        Me.Mess3.Name = "Mess3"
        Me.Mess3.Size = New System.Drawing.Size(400, 12)
        Me.Mess3.TabIndex = 4
        Me.Mess3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mess2
        '
        Me.Mess2.Location = New System.Drawing.Point(6, 50)
        Me.Mess2.Name = "Mess2"
        Me.Mess2.Size = New System.Drawing.Size(400, 12)
        Me.Mess2.TabIndex = 3
        Me.Mess2.Text = " しばらくお待ち下さい。"
        Me.Mess2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mess1
        '
        Me.Mess1.Location = New System.Drawing.Point(6, 15)
        Me.Mess1.Name = "Mess1"
        Me.Mess1.Size = New System.Drawing.Size(400, 12)
        Me.Mess1.TabIndex = 2
        Me.Mess1.Text = "バックアップを始めます。"
        Me.Mess1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(146, 79)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(141, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "SQLサーバー停止"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(355, 79)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "中　止"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(20, 79)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(79, 19)
        Me.TextBox1.TabIndex = 5
        Me.TextBox1.Visible = False
        '
        'lblSqlName
        '
        Me.lblSqlName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSqlName.Location = New System.Drawing.Point(12, 113)
        Me.lblSqlName.Name = "lblSqlName"
        Me.lblSqlName.Size = New System.Drawing.Size(418, 23)
        Me.lblSqlName.TabIndex = 6
        '
        'lblAppDir
        '
        Me.lblAppDir.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAppDir.Location = New System.Drawing.Point(12, 136)
        Me.lblAppDir.Name = "lblAppDir"
        Me.lblAppDir.Size = New System.Drawing.Size(418, 23)
        Me.lblAppDir.TabIndex = 7
        '
        'lblBackUpDir
        '
        Me.lblBackUpDir.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackUpDir.Location = New System.Drawing.Point(12, 159)
        Me.lblBackUpDir.Name = "lblBackUpDir"
        Me.lblBackUpDir.Size = New System.Drawing.Size(418, 23)
        Me.lblBackUpDir.TabIndex = 8
        '
        'lblKakunin
        '
        Me.lblKakunin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKakunin.Location = New System.Drawing.Point(12, 182)
        Me.lblKakunin.Name = "lblKakunin"
        Me.lblKakunin.Size = New System.Drawing.Size(418, 23)
        Me.lblKakunin.TabIndex = 9
        '
        'BackUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 81)
        Me.Controls.Add(Me.lblKakunin)
        Me.Controls.Add(Me.lblBackUpDir)
        Me.Controls.Add(Me.lblAppDir)
        Me.Controls.Add(Me.lblSqlName)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "BackUp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "データバックアップ"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Mess2 As Label
    Friend WithEvents Mess1 As Label
    Friend WithEvents Mess3 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents lblSqlName As Label
    Friend WithEvents lblAppDir As Label
    Friend WithEvents lblBackUpDir As Label
    Friend WithEvents lblKakunin As Label
End Class
