<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaution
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
        Me.Mess = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Mess
        '
        Me.Mess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mess.Location = New System.Drawing.Point(0, 0)
        Me.Mess.Multiline = True
        Me.Mess.Name = "Mess"
        Me.Mess.ReadOnly = True
        Me.Mess.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Mess.Size = New System.Drawing.Size(480, 240)
        Me.Mess.TabIndex = 0
        '
        'frmCaution
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 240)
        Me.Controls.Add(Me.Mess)
        Me.Name = "frmCaution"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Caution"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Mess As System.Windows.Forms.TextBox
End Class
