' Lets the user pick an amount row by typing its number and pressing Enter, gives the window a
' drop shadow, and saves application settings when the form is disposed. Typed characters collect
' in KeyPool. Once the buffer reads as a number from 1 to KaikeiKoumokuMax and Enter arrives, the
' single edit box inp金額 moves over that row, copies the row's text and takes focus. The keyboard
' path shares inpレジ_KeyPress_Enabled, KeyPool, InitPosY and LblHeight with the rest of the class.
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Server
Imports System.Transactions
Partial Public Class inpレジ
    Inherits System.Windows.Forms.Form

    Friend WithEvents 増減数値2 As System.Windows.Forms.TextBox
    Friend WithEvents 増減項目2 As System.Windows.Forms.TextBox
    Friend WithEvents 増減2 As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Kok_Namae As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PrtOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents プリンタ設定 As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents prnName_Width As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents P_Dialog As System.Windows.Forms.Button
    Friend WithEvents 削除 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Copy As System.Windows.Forms.Button
    Friend WithEvents Go_Zero As System.Windows.Forms.Button
    Friend WithEvents ReziPaperSize As System.Windows.Forms.ComboBox
    Friend WithEvents ReziPrtName As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PrnPosY As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents PrnPosX As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripLabel13 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripGo_Zero As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel12 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel17 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbl種別 As System.Windows.Forms.Label
    Friend WithEvents Inp施術時間 As System.Windows.Forms.ComboBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents InpRESERVAID As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripLabel18 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents RaitenMiraiten As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_RaitenKaisu As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Text_Raiten As System.Windows.Forms.TextBox
    Friend WithEvents Label_Raiten As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' Or adds the drop-shadow bit to the class style while keeping every bit the base form
            ' already set.
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    Private Sub Inpレジ_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Saving on disposal keeps any My.Settings values changed while the form was open.
        My.Settings.Save()
    End Sub

    Private Sub Inpレジ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' While the flag is False, keystrokes are ignored entirely and KeyPool is left as it is.
        If inpレジ_KeyPress_Enabled = False Then Exit Sub
        ' The Enter character is appended too, but Val reads only the leading digits, so "12"
        ' followed by Enter still evaluates to 12.
        KeyPool = KeyPool + e.KeyChar
        ' The range is checked on every keystroke. With KaikeiKoumokuMax = 10, typing 1 then 5
        ' gives "15", which fails the check and empties the buffer, so the user must start again.
        ' A leading "0" or non-digit gives Val = 0 and is also discarded.
        If Val(KeyPool) > 0 And Val(KeyPool) <= KaikeiKoumokuMax Then
            If CStr(e.KeyChar) = ChrW(Keys.Enter) Then
                ' Clearing the flag stops further keys from building a new selection while the
                ' edit box is in use.
                inpレジ_KeyPress_Enabled = False
                ' The box is stacked one label height per row. For row 3 its Top becomes InitPosY
                ' + 3 * LblHeight.
                inp金額.Top = InitPosY + (LblHeight * Val(KeyPool))
                inp金額.Left = lbl金額.Left
                InpVisible_False()
                ' The 金額 array is indexed by the typed number, so it needs an element for every
                ' value up to KaikeiKoumokuMax.
                inp金額.Text = 金額(Val(KeyPool)).Text
                ' Str puts a leading space before positive numbers, so row 3 is stored as " 3".
                IndexNum.Text = Str(Val(KeyPool))
                inp金額.Visible = True
                inp金額.Focus()
                ' Emptying the buffer after a selection means the next entry starts from nothing.
                KeyPool = ""
            End If
        Else
            KeyPool = ""

        End If
    End Sub

End Class
