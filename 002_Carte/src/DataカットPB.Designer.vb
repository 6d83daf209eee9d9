<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataカットPB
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
        Me.LB16 = New System.Windows.Forms.Label()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LB16
        '
        Me.LB16.AutoSize = True
        Me.LB16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB16.Location = New System.Drawing.Point(8, 84)
        Me.LB16.Name = "LB16"
        Me.LB16.Size = New System.Drawing.Size(2, 14)
        Me.LB16.TabIndex = 265
        Me.LB16.Visible = False
        '
        'LB15
        '
        Me.LB15.AutoSize = True
        Me.LB15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB15.Location = New System.Drawing.Point(8, 71)
        Me.LB15.Name = "LB15"
        Me.LB15.Size = New System.Drawing.Size(2, 14)
        Me.LB15.TabIndex = 264
        Me.LB15.Visible = False
        '
        'LB14
        '
        Me.LB14.AutoSize = True
        Me.LB14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB14.Location = New System.Drawing.Point(8, 59)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(2, 14)
        Me.LB14.TabIndex = 263
        Me.LB14.Visible = False
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB13.Location = New System.Drawing.Point(8, 47)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(2, 14)
        Me.LB13.TabIndex = 262
        Me.LB13.Visible = False
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB12.Location = New System.Drawing.Point(8, 35)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(2, 14)
        Me.LB12.TabIndex = 261
        Me.LB12.Visible = False
        '
        'LB11
        '
        Me.LB11.AutoSize = True
        Me.LB11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LB11.Location = New System.Drawing.Point(8, 21)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(2, 14)
        Me.LB11.TabIndex = 266
        Me.LB11.Visible = False
        '
        'dataカットPB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(284, 58)
        Me.Controls.Add(Me.LB11)
        Me.Controls.Add(Me.LB16)
        Me.Controls.Add(Me.LB15)
        Me.Controls.Add(Me.LB14)
        Me.Controls.Add(Me.LB13)
        Me.Controls.Add(Me.LB12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "dataカットPB"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB16 As Label
    Friend WithEvents LB15 As Label
    Friend WithEvents LB14 As Label
    Friend WithEvents LB13 As Label
    Friend WithEvents LB12 As Label
    Friend WithEvents LB11 As Label
End Class
