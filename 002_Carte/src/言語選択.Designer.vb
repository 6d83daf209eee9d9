<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 言語選択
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Language1 = New System.Windows.Forms.Label()
        Me.Language2 = New System.Windows.Forms.Label()
        Me.Language3 = New System.Windows.Forms.Label()
        Me.Language4 = New System.Windows.Forms.Label()
        Me.Language5 = New System.Windows.Forms.Label()
        Me.Language6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Please choose Language"
        '
        'Language1
        '
        Me.Language1.AutoSize = True
        Me.Language1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Language1.Location = New System.Drawing.Point(12, 28)
        Me.Language1.Name = "Language1"
        Me.Language1.Size = New System.Drawing.Size(44, 14)
        Me.Language1.TabIndex = 1
        Me.Language1.Text = "English"
        '
        'Language2
        '
        Me.Language2.AutoSize = True
        Me.Language2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Language2.Location = New System.Drawing.Point(12, 52)
        Me.Language2.Name = "Language2"
        Me.Language2.Size = New System.Drawing.Size(31, 14)
        Me.Language2.TabIndex = 2
        Me.Language2.Text = "中国"
        '
        'Language3
        '
        Me.Language3.AutoSize = True
        Me.Language3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Language3.Location = New System.Drawing.Point(12, 75)
        Me.Language3.Name = "Language3"
        Me.Language3.Size = New System.Drawing.Size(43, 14)
        Me.Language3.TabIndex = 3
        Me.Language3.Text = "한국어"
        '
        'Language4
        '
        Me.Language4.AutoSize = True
        Me.Language4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Language4.Location = New System.Drawing.Point(84, 28)
        Me.Language4.Name = "Language4"
        Me.Language4.Size = New System.Drawing.Size(49, 14)
        Me.Language4.TabIndex = 4
        Me.Language4.Text = "Deutsch"
        '
        'Language5
        '
        Me.Language5.AutoSize = True
        Me.Language5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Language5.Location = New System.Drawing.Point(84, 52)
        Me.Language5.Name = "Language5"
        Me.Language5.Size = New System.Drawing.Size(48, 14)
        Me.Language5.TabIndex = 5
        Me.Language5.Text = "français"
        '
        'Language6
        '
        Me.Language6.AutoSize = True
        Me.Language6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Language6.Location = New System.Drawing.Point(85, 75)
        Me.Language6.Name = "Language6"
        Me.Language6.Size = New System.Drawing.Size(43, 14)
        Me.Language6.TabIndex = 6
        Me.Language6.Text = "日本語"
        '
        '言語選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 98)
        Me.Controls.Add(Me.Language6)
        Me.Controls.Add(Me.Language5)
        Me.Controls.Add(Me.Language4)
        Me.Controls.Add(Me.Language3)
        Me.Controls.Add(Me.Language2)
        Me.Controls.Add(Me.Language1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "言語選択"
        Me.Text = "[ELLELIA] Choose Language"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Language1 As Label
    Friend WithEvents Language2 As Label
    Friend WithEvents Language3 As Label
    Friend WithEvents Language4 As Label
    Friend WithEvents Language5 As Label
    Friend WithEvents Language6 As Label
End Class
