<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dataタイマー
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.荷物1 = New System.Windows.Forms.TextBox()
        Me.荷物2 = New System.Windows.Forms.TextBox()
        Me.服1 = New System.Windows.Forms.TextBox()
        Me.服2 = New System.Windows.Forms.TextBox()
        Me.小物1 = New System.Windows.Forms.TextBox()
        Me.小物2 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TSTOP = New System.Windows.Forms.Button()
        Me.START = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer = New System.Windows.Forms.TextBox()
        Me.クリア = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.GhostWhite
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(23, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "荷物1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.GhostWhite
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(83, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "荷物2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Snow
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(150, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "服1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Snow
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(210, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "服2"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.MintCream
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(277, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 14)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "かご1"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.MintCream
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(337, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 14)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "かご2"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '荷物1
        '
        Me.荷物1.BackColor = System.Drawing.Color.GhostWhite
        Me.荷物1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.荷物1.Location = New System.Drawing.Point(23, 15)
        Me.荷物1.Name = "荷物1"
        Me.荷物1.Size = New System.Drawing.Size(51, 34)
        Me.荷物1.TabIndex = 6
        Me.荷物1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '荷物2
        '
        Me.荷物2.BackColor = System.Drawing.Color.GhostWhite
        Me.荷物2.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.荷物2.Location = New System.Drawing.Point(83, 15)
        Me.荷物2.Name = "荷物2"
        Me.荷物2.Size = New System.Drawing.Size(51, 34)
        Me.荷物2.TabIndex = 7
        Me.荷物2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '服1
        '
        Me.服1.BackColor = System.Drawing.Color.Snow
        Me.服1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.服1.Location = New System.Drawing.Point(150, 15)
        Me.服1.Name = "服1"
        Me.服1.Size = New System.Drawing.Size(51, 34)
        Me.服1.TabIndex = 8
        Me.服1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '服2
        '
        Me.服2.BackColor = System.Drawing.Color.Snow
        Me.服2.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.服2.Location = New System.Drawing.Point(210, 15)
        Me.服2.Name = "服2"
        Me.服2.Size = New System.Drawing.Size(51, 34)
        Me.服2.TabIndex = 9
        Me.服2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '小物1
        '
        Me.小物1.BackColor = System.Drawing.Color.MintCream
        Me.小物1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.小物1.Location = New System.Drawing.Point(277, 15)
        Me.小物1.Name = "小物1"
        Me.小物1.Size = New System.Drawing.Size(51, 34)
        Me.小物1.TabIndex = 10
        Me.小物1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '小物2
        '
        Me.小物2.BackColor = System.Drawing.Color.MintCream
        Me.小物2.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.小物2.Location = New System.Drawing.Point(337, 15)
        Me.小物2.Name = "小物2"
        Me.小物2.Size = New System.Drawing.Size(51, 34)
        Me.小物2.TabIndex = 11
        Me.小物2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.TSTOP)
        Me.Panel1.Controls.Add(Me.START)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Timer)
        Me.Panel1.Location = New System.Drawing.Point(462, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(116, 50)
        Me.Panel1.TabIndex = 21
        Me.Panel1.Visible = False
        '
        'TSTOP
        '
        Me.TSTOP.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TSTOP.Location = New System.Drawing.Point(1, 31)
        Me.TSTOP.Name = "TSTOP"
        Me.TSTOP.Size = New System.Drawing.Size(51, 16)
        Me.TSTOP.TabIndex = 27
        Me.TSTOP.Text = "STOP"
        Me.TSTOP.UseVisualStyleBackColor = True
        '
        'START
        '
        Me.START.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.START.Location = New System.Drawing.Point(1, 0)
        Me.START.Name = "START"
        Me.START.Size = New System.Drawing.Size(51, 16)
        Me.START.TabIndex = 26
        Me.START.Text = "START"
        Me.START.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(87, 24)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(26, 23)
        Me.Button4.TabIndex = 25
        Me.Button4.Text = "15"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(57, 24)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(26, 23)
        Me.Button3.TabIndex = 24
        Me.Button3.Text = "10"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(87, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 23)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "5"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(57, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer
        '
        Me.Timer.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Timer.Location = New System.Drawing.Point(1, 14)
        Me.Timer.Name = "Timer"
        Me.Timer.Size = New System.Drawing.Size(51, 20)
        Me.Timer.TabIndex = 21
        Me.Timer.Text = "00:00"
        Me.Timer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'クリア
        '
        Me.クリア.Location = New System.Drawing.Point(401, 16)
        Me.クリア.Name = "クリア"
        Me.クリア.Size = New System.Drawing.Size(39, 23)
        Me.クリア.TabIndex = 22
        Me.クリア.Text = "クリア"
        Me.クリア.UseVisualStyleBackColor = True
        '
        'dataタイマー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(460, 50)
        Me.Controls.Add(Me.クリア)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.小物2)
        Me.Controls.Add(Me.小物1)
        Me.Controls.Add(Me.服2)
        Me.Controls.Add(Me.服1)
        Me.Controls.Add(Me.荷物2)
        Me.Controls.Add(Me.荷物1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "dataタイマー"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents 荷物1 As TextBox
    Friend WithEvents 荷物2 As TextBox
    Friend WithEvents 服1 As TextBox
    Friend WithEvents 服2 As TextBox
    Friend WithEvents 小物1 As TextBox
    Friend WithEvents 小物2 As TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TSTOP As Button
    Friend WithEvents START As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Timer As TextBox
    Friend WithEvents クリア As Button
End Class
