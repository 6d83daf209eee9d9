<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataName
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mess = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Version2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Mess
        '
        Me.Mess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mess.Location = New System.Drawing.Point(0, 0)
        Me.Mess.Name = "Mess"
        Me.Mess.Size = New System.Drawing.Size(424, 32)
        Me.Mess.TabIndex = 0
        '
        'Version
        '
        Me.Version.AutoSize = True
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Location = New System.Drawing.Point(351, 20)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(29, 12)
        Me.Version.TabIndex = 117
        Me.Version.Text = "0001"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(353, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 12)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Ver."
        '
        'Version2
        '
        Me.Version2.AutoSize = True
        Me.Version2.BackColor = System.Drawing.Color.Transparent
        Me.Version2.Location = New System.Drawing.Point(385, 6)
        Me.Version2.Name = "Version2"
        Me.Version2.Size = New System.Drawing.Size(29, 12)
        Me.Version2.TabIndex = 119
        Me.Version2.Text = "0001"
        Me.Version2.Visible = False
        '
        'dataName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(424, 32)
        Me.Controls.Add(Me.Version2)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Mess)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "dataName"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Mess As Label
    Friend WithEvents Version As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Version2 As Label
End Class
