''' <summary>
''' Builds a form of 30 numbered rows in three columns of ten, each row holding a number label, a
''' wide text box, a hidden zero-width text box and a narrower text box. The Load handler creates
''' these controls into the public arrays, indexed 1 to 30, and then calls 担当呼出. Saving and closing
''' both ask for confirmation, hide the form and call 担当呼出 again, with 担当保存 running first only on
''' Yes.
''' </summary>
Public Class set担当者
    ''' <summary>
    ''' Each array is indexed by row number n from 1 to 30; slot 0 is allocated but never filled.
    ''' </summary>
    Public bangou() As Label
    Public tantou() As TextBox
    Public edison() As TextBox
    Public hpb() As TextBox
    Public rakuten() As TextBox


    Private Sub Set担当者_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub
    Private Sub Set担当者_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim j As Integer
        Dim k As Integer
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer
        Dim n As Integer

        ' x and y are the top-left of the first row, dx is the spacing between the three columns,
        ' dy the spacing between rows, and z the height shared by every control in a row.
        x = 8
        y = 70
        z = 19
        n = 0
        Dim dx As Integer = 283
        Dim dy As Integer = 25

        ReDim bangou(9 * 3 + 3)
        ReDim tantou(9 * 3 + 3)
        ReDim edison(9 * 3 + 3)
        ReDim hpb(9 * 3 + 3)
        ReDim rakuten(9 * 3 + 3)
        Me.SuspendLayout()
        For k = 0 To 2 Step 1
            For j = 0 To 9 Step 1
                ' Rows run top to bottom within a column, so k=1, j=2 gives n=13 at (8+283,
                ' 70+2*25) = (291, 120), with its first text box at 291+26 = 317.
                n = k * 10 + j + 1
                bangou(n) = New System.Windows.Forms.Label With
            {
              .Name = "Namae" + n.ToString,
              .Size = New System.Drawing.Size(26, z),
              .Location = New System.Drawing.Point(x + dx * k, y + dy * j),
              .BorderStyle = BorderStyle.Fixed3D,
              .Text = Str(Trim(CStr(j + 1 + k * 10))),
              .TextAlign = ContentAlignment.MiddleCenter
            }
                tantou(n) = New System.Windows.Forms.TextBox With
            {
              .Name = "Namae" + n.ToString,
              .Size = New System.Drawing.Size(165, z),
              .Location = New System.Drawing.Point(x + dx * k + bangou(n).Width, y + dy * j),
              .BorderStyle = BorderStyle.Fixed3D
            }
                ' At width 0 this box adds nothing to the running x, so for row 13 the hpb box
                ' starts right after tantou at 317+165 = 482.
                edison(n) = New System.Windows.Forms.TextBox With
            {
              .Name = "Namae" + n.ToString,
              .Size = New System.Drawing.Size(0, z),
              .Location = New System.Drawing.Point(x + dx * k + bangou(n).Width + tantou(n).Width, y + dy * j),
              .BorderStyle = BorderStyle.Fixed3D,
              .Visible = False
            }

                hpb(n) = New System.Windows.Forms.TextBox With
            {
              .Name = "Namae" + n.ToString,
              .Size = New System.Drawing.Size(80, z),
              .Location = New System.Drawing.Point(x + dx * k + bangou(n).Width + tantou(n).Width + edison(n).Width, y + dy * j),
              .BorderStyle = BorderStyle.Fixed3D
            }
            Next j
        Next k

        ' Controls are added only after every row exists, and 担当呼出 runs after they are on the
        ' form.
        Me.Controls.AddRange(tantou)
        Me.Controls.AddRange(bangou)
        Me.Controls.AddRange(edison)
        Me.Controls.AddRange(hpb)
        担当呼出()

    End Sub
    Private Sub 保存_Click(sender As Object, e As EventArgs) Handles 保存.Click
        ' Button2 makes No the default, so pressing Enter does not save.
        Dim Answer_Button As DialogResult = MessageBox.Show("保存しますか？", "担当名の追加・変更", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If Answer_Button = DialogResult.Yes Then
            ' Hide keeps the instance and its arrays alive, so the same controls are reused when
            ' the form is shown again.
            Me.Hide()
            担当保存()
            担当呼出()
        End If

    End Sub
    Private Sub 閉じる_Click(sender As Object, e As EventArgs) Handles 閉じる.Click
        Dim Answer_Button As DialogResult = MessageBox.Show("保存しますか？", "担当名の追加・変更", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If Answer_Button = DialogResult.Yes Then
            ' Choosing No hides the form and reloads the stored entries, so unsaved edits
            ' are discarded if this instance is shown again.
            Me.Hide()
            担当保存()
            担当呼出()
        Else
            Me.Hide()
            担当呼出()
        End If

    End Sub
End Class
