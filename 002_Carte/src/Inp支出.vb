''' <summary>
''' A Windows Forms entry form that records receipts and payments and maintains a grid of
''' receipt-name candidates. Saving writes to a SQL Server database file kept per year and month. It
''' either appends a newly numbered row or, in correction mode, rewrites the row whose number is in
''' Rec_Num. It then stores the name as a candidate and sends a notice. The grid's edit and delete
''' toolbar buttons switch modes by wrapping their text in brackets, and a cell click reads that
''' text to delete, load for correction, or copy the row. Each database method opens and closes its
''' own connection.
''' </summary>
Public Class Inp支出
    Private Sub obj_Click(sender As Object, e As EventArgs)
       
    End Sub

    ''' <summary>
    ''' Header clicks (RowIndex -1) are ignored. The bracketed button text picks the mode: "[削除]"
    ''' deletes, "[編集]" loads correction fields, and anything else copies columns 0 to 2 into the
    ''' entry fields.
    ''' </summary>
    Private Sub DGV_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellClick
        If e.RowIndex < 0 Then Exit Sub
        inpかな.Hide()

        If DGV削除.Text = "[削除]" Then
            Dim hai As String = "[" + DGV(0, e.RowIndex).Value + "] を削除しますか？"
            Dim result As DialogResult = MessageBox.Show(hai,
                                                          "削除",
                                                          MessageBoxButtons.OKCancel,
                                                          MessageBoxIcon.Exclamation,
                                                          MessageBoxDefaultButton.Button2)


            ' Button2 is the default, so pressing Enter in the dialog cancels; only OK reaches the
            ' delete.
            If result = System.Windows.Forms.DialogResult.OK Then
                Dim SQLSV As New SqlClient.SqlConnection
                Dim SQLCOM As New SqlClient.SqlCommand
                SQLSV.ConnectionString = SQL_FN_Dir + "Candidates" + SQL_FN_Ext
                SQLSV.Open()
                SQLCOM.Connection = SQLSV
                SQLCOM.CommandText = "DELETE FROM 領収名 WHERE 領収名 = @Name"
                ' The delete matches on the name, so every 領収名 row holding that name is removed. A
                ' failure is shown by Message_Show and the connection is still closed.
                SQLCOM.Parameters.AddWithValue("@Name", Convert.ToString(DGV(0, e.RowIndex).Value))
                Try
                    SQLCOM.ExecuteScalar()
                Catch ex As Exception
                    Message_Show(ex.Message)
                End Try
                SQLSV.Close()
                SQLSV.Dispose()
            ElseIf result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            ' Delete mode hides the edit button, so the click ends here once delete mode has
            ' handled it.
            Exit Sub
        End If
        ' Edit mode shows the clicked name in 候補 and also keeps it in 退避候補.
        If DGV編集.Text = "[編集]" Then
            Dim SQLSV As New SqlClient.SqlConnection
            Dim SQLCOM As New SqlClient.SqlCommand
            SQLSV.ConnectionString = SQL_FN_Dir + "Candidates" + SQL_FN_Ext
            SQLSV.Open()
            SQLCOM.Connection = SQLSV
            候補.Text = DGV(0, e.RowIndex).Value
            退避候補 = DGV(0, e.RowIndex).Value

            'ここで修正項目をセット
            SQLCOM.CommandText = "SELECT 増減 FROM 領収名 where 候補= @Kouho"
            SQLCOM.Parameters.AddWithValue("@Kouho", Convert.ToString(DGV(0, e.RowIndex).Value))
            ' When the value is not DBNull, the same query runs a second time to get the text that
            ' is shown.
            If SQLCOM.ExecuteScalar Is DBNull.Value Then
                増減修正.Text = ""
            Else
                増減修正.Text = SQLCOM.ExecuteScalar
            End If
            ' Only the command text changes; the @Kouho parameter added above is reused.
            SQLCOM.CommandText = "SELECT 金額 FROM 領収名 where 候補= @Kouho"
            Dim kingaku As Object = SQLCOM.ExecuteScalar
            ' Nothing means no row matched and DBNull means the column is null; both leave the
            ' field blank. Str adds a leading space for positive numbers, so 500 shows as " 500".
            If kingaku Is Nothing OrElse kingaku Is DBNull.Value Then
                修正金額.Text = ""
            Else
                修正金額.Text = Str(kingaku)
            End If
            SQLSV.Close()
            SQLSV.Dispose()
      
        Else
            領収名.Text = DGV(0, e.RowIndex).Value
            金額.Text = DGV(1, e.RowIndex).Value
            増減.Text = DGV(2, e.RowIndex).Value
        End If
    End Sub

    Private Sub DGV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint
    End Sub

   
    Private Sub Inp支出_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Fills 口座 with the first ten lines of kouza.dat, read as Shift_JIS. A file with fewer than
    ''' ten lines throws on the missing index, and the catch reports it while keeping the items
    ''' already added. CreateDirectory does nothing when the folder already exists, and its errors
    ''' are ignored.
    ''' </summary>
    Private Sub combo口座呼出()
        Dim pass As String = SetteiDir + "kouza.dat"
        'ディレクトリの存在を確認
        Try
            Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(AppDir + "\init\")
        Catch ex As Exception
        End Try
        Try
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")

            Dim lines As String() = System.IO.File.ReadAllLines(pass, enc)
            口座.Items.Clear()
            For i As Integer = 1 To 10
                口座.Items.Add(lines(i - 1))
            Next
        Catch ex As Exception
            Message_Show("combo口座呼出 ■　" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like combo口座呼出 but reads tekiyou.dat into 摘要 and creates the folder under SetteiDir.
    ''' </summary>
    Private Sub combo摘要呼出()
        Dim pass As String = SetteiDir + "tekiyou.dat"
        'ディレクトリの存在を確認
        Try
            Dim di As System.IO.DirectoryInfo = System.IO.Directory.CreateDirectory(SetteiDir + "\init\")
        Catch ex As Exception
        End Try

        Try
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")

            Dim lines As String() = System.IO.File.ReadAllLines(pass, enc)
            摘要.Items.Clear()
            For i As Integer = 1 To 10
                摘要.Items.Add(lines(i - 1))
            Next
        Catch ex As Exception
            Message_Show("combo摘要呼出 ■　" + ex.Message)
        End Try
    End Sub

    Private Sub 保存_Click(sender As Object, e As EventArgs) Handles 保存.Click
        Cursor.Current = Cursors.WaitCursor
        ' The title "領収処理" means a new record. Any other title is a correction, after which 会計's
        ' payment list is redrawn.
        If Title.Text = "領収処理" Then
            領収記録(True)
        Else
            領収記録(False)

            会計.支払表示_Click(Nothing, Nothing)
        End If
        収支候補保存(領収名.Text, 増減.Text, CInt(Val(金額.Text)))

        ' Val reads leading digits and gives 0 for non-numeric text, so "1500円" stores 1500 as the
        ' candidate amount. Only the amount is cleared, so the name and 収支 stay for the next
        ' entry.
        SendMEssageToAttention("領収名：" + 領収名.Text + " 金額：" + 金額.Text + "収支:" + 増減.Text + " で記録しました。")
        金額.Text = ""
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' With Setnum True a new numbered row is added for the current month. With False the row
    ''' numbered by Rec_Num is rewritten in the month that 会計 shows.
    ''' </summary>
    Private Sub 領収記録(Setnum As Boolean)
        'ＳＱＬに記録
        Dim SQLSV As New SqlClient.SqlConnection
        Dim SQLCOM As New SqlClient.SqlCommand
        'ファイル名決定
        Dim SerialNum As Integer
        Dim 更新More As String
        '■ファイル名話決定＞＞＞■ファイル無ければ作成文あり
        Dim SQL_File_RekisyuName As String
        ' The month is not zero-padded, so month 7 gives the name "7", not "07". Each year gets
        ' its own folder of monthly files. A correction goes to the month 会計 lists, whose row
        ' Rec_Num is.
        SQL_File_RekisyuName = If(Setnum, Date.Now.Year.ToString + "\" + Date.Now.Month.ToString, 会計.Nen.Text + "\" + 会計.Tuki.Text)
        ' A missing month file is created by 領収ファイル作成 before the connection string points to it.
        If System.IO.File.Exists(PaymentDir + SQL_File_RekisyuName + ".mdf") Then
        Else
            Try
                SQLSV.Close()
                SQLSV.Dispose()
            Catch ex As Exception
            End Try
            領収ファイル作成(SQL_File_RekisyuName)
        End If

        SQLSV.ConnectionString = SQL_FN_Dir + "Payment\" + SQL_File_RekisyuName + SQL_FN_Ext
        ' Open is retried without limit, calling ChkSql and pumping messages each time, so this
        ' method returns only after the server accepts the connection.
        While True
            Try
                SQLSV.Open()
            Catch ex As Exception
                ChkSql()
                Application.DoEvents()
                Continue While
            End Try
            Exit While
        End While
        SQLCOM.Connection = SQLSV

        更新More = ""
        ''番号の発行

        If Setnum Then
            ' The new number is the row count plus one: with 12 rows the new number is 13. The row
            ' is inserted with only 番号 set, and the UPDATE below fills in the rest.
            SQLCOM.CommandText = "Select COUNT(*) As 摘要 FROM T_Payment"
            SerialNum = SQLCOM.ExecuteScalar
            SerialNum = SerialNum + 1

            SQLCOM.CommandText = "INSERT INTO T_Payment (番号) VALUES('" + Trim(Str(SerialNum)) + "')"
            Try
                SQLCOM.ExecuteScalar()
            Catch ex As Exception
                Message_Show(ex.Message)
            End Try

        Else
            ' Rec_Num must hold integer text, or CInt throws.
            SerialNum = CInt(Rec_Num.Text)
        End If
        更新More = "番号=@Num, "
        更新More = 更新More + "日付=@Hiduke, "
        更新More = 更新More + "摘要=@Tekiyou, "
        更新More = 更新More + "増減=@Zougen, "
        更新More = 更新More + "金額=@Kingaku"
        ' Trim removes the space that Str puts in front of a positive number, so " 13" becomes
        ' "13".
        SQLCOM.Parameters.AddWithValue("@Num", Trim(Str(SerialNum)))
        ' The date is stored as text, so its format follows the current culture.
        SQLCOM.Parameters.AddWithValue("@Hiduke", CStr(Hiduke.Value.Date))
        SQLCOM.Parameters.AddWithValue("@Tekiyou", 領収名.Text)
        SQLCOM.Parameters.AddWithValue("@Zougen", 増減.Text)
        SQLCOM.Parameters.AddWithValue("@Kingaku", 金額.Text)
        Application.DoEvents()

        ' The WHERE clause uses the number as a literal, so every row with that 番号 gets the same
        ' values.
        SQLCOM.CommandText = "UPDATE T_Payment SET " + 更新More + " where 番号= " + Trim(Str(SerialNum))
        Try
            SQLCOM.ExecuteScalar()
        Catch ex As Exception
            Message_Show(ex.Message)
        End Try

        SQLSV.Close()
        SQLSV.Dispose()
    End Sub

    ''' <summary>
    ''' Clicks cycle 収入, then 支出, then blank, then back to 収入, and the tooltip states the effect on
    ''' the cash balance. Trim lets " " and "" both count as blank; any other text is left
    ''' unchanged.
    ''' </summary>
    Private Sub 増減_Click(sender As Object, e As EventArgs) Handles 増減.Click
        Select Case Trim(増減.Text)
            Case "収入"
                増減.Text = "支出"
                ToolTip1.SetToolTip(増減, "現金有高に対してマイナスです")
            Case "支出"
                増減.Text = " "
                ToolTip1.SetToolTip(増減, "現金有高に対して影響しません")
            Case " ", ""
                増減.Text = "収入"
                ToolTip1.SetToolTip(増減, "現金有高に対してプラスです")
        End Select


    End Sub

    Private Sub LB13_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label32_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Inp増減_TextChanged(sender As Object, e As EventArgs)
       
    End Sub

    Private Sub Label34_Click(sender As Object, e As EventArgs)
       
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub 領収名_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 領収名.KeyPress
        If e.KeyChar = vbCr Then
            ' Places frm候補 just under 領収名 by adding the control's offset and height to the form's
            ' position. Frm and Obj tell the candidate form which form and field to fill.
            frm候補.Top = Me.Top + 領収名.Top + 領収名.Height
            frm候補.Left = Me.Left + 領収名.Left
            frm候補.Frm.Text = Me.Name
            frm候補.Obj.Text = "領収名"
            DGV候補表示(Me.Name, "領収名", 領収名.Text)
        End If
    End Sub

    Private Sub 領収名_TextChanged(sender As Object, e As EventArgs) Handles 領収名.TextChanged
        ' Retargets frm候補 on every edit, so a pick from it goes to 領収名 on this form.
        frm候補.Frm.Text = Me.Name
        frm候補.Obj.Text = "領収名"
    End Sub

    Private Sub 項目_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub Label34_Click_1(sender As Object, e As EventArgs) Handles Label34.Click
    End Sub

    Private Sub 増減修正_Click(sender As Object, e As EventArgs) Handles 増減修正.Click
        ' Cycles "+", then "-", then blank, then back to "+", with the same tooltips as 増減.
        Select Case 増減修正.Text
            Case "+"
                増減修正.Text = "-"
                ToolTip1.SetToolTip(増減修正, "現金有高に対してマイナスです")
            Case "-"
                増減修正.Text = " "
                ToolTip1.SetToolTip(増減修正, "現金有高に対して影響しません")
            Case " ", ""
                増減修正.Text = "+"
                ToolTip1.SetToolTip(増減修正, "現金有高に対してプラスです")
        End Select
    End Sub

    Private Sub DGV保存_Click(sender As Object, e As EventArgs) Handles DGV保存.Click
        候補修正("inp支出")
        DGV編集.Text = "編集"
        DGV.Height = 506
    End Sub

    Private Sub DGV編集_Click(sender As Object, e As EventArgs) Handles DGV編集.Click
        ' Does nothing when the grid is empty. Entering edit mode shrinks the grid to 465 to make
        ' room and shows the save and stop buttons.
        If DGV.Rows.Count < 1 Then Exit Sub
        Select Case DGV編集.Text
            Case "編集"
                DGV編集.Text = "[編集]"
                DGV削除.Visible = False
                DGV.Height = 465
                DGV編集.Visible = True
                ToolStripLabel44.Visible = True
                DGV保存.Visible = True
                ToolStripLabel33.Visible = True
                DGV中止.Visible = True
            Case "[編集]"
                DGV編集.Text = "編集"
                DGV削除.Visible = True
                ' The grid grows in 10-pixel steps as a visible animation. From 465 it reaches 515
                ' and stops, and the next line snaps it back to 506.
                Do Until DGV.Height > 506

                    DGV.Height = DGV.Height + 10
                    Application.DoEvents()
                Loop
                DGV.Height = 506
                DGV編集.Visible = True
                ToolStripLabel44.Visible = True
                DGV保存.Visible = False
                ToolStripLabel33.Visible = False
                DGV中止.Visible = False
        End Select
    End Sub

    Private Sub DGV削除_Click(sender As Object, e As EventArgs) Handles DGV削除.Click
        If DGV.Rows.Count < 1 Then Exit Sub
        ' Delete mode hides the edit, save and stop buttons, so clicking the button again is the
        ' only way back to normal mode.
        Select Case DGV削除.Text
            Case "削除"
                DGV削除.Text = "[削除]"
                DGV編集.Visible = False
                ToolStripLabel44.Visible = False
                DGV保存.Visible = False
                ToolStripLabel33.Visible = False
                DGV中止.Visible = False
            Case "[削除]"
                DGV削除.Text = "削除"
                DGV編集.Visible = True
                ToolStripLabel44.Visible = True
                DGV保存.Visible = False
                ToolStripLabel33.Visible = False
                DGV中止.Visible = False
        End Select
    End Sub

    Private Sub 中止_Click(sender As Object, e As EventArgs) Handles 中止.Click
        ' Hide keeps the form instance and its field values for the next time it is shown.
        Me.Hide()
    End Sub

    Private Sub データクリア_Click(sender As Object, e As EventArgs) Handles データクリア.Click
        増減.Text = ""
        領収名.Text = ""
        金額.Text = ""
    End Sub

    Private Sub DGV中止_Click(sender As Object, e As EventArgs) Handles DGV中止.Click
        ' Returns to normal mode without saving: the grid is full height, delete and edit are
        ' shown, and the edit text loses its brackets.
        DGV.Height = 506
        DGV削除.Visible = True
        ToolStripLabel5.Visible = True
        DGV編集.Visible = True
        ToolStripLabel44.Visible = True
        DGV保存.Visible = False
        ToolStripLabel33.Visible = False
        DGV中止.Visible = False
        DGV編集.Text = "編集"
    End Sub

    Private Sub 金額_TextChanged(sender As Object, e As EventArgs) Handles 金額.TextChanged
    End Sub

    Private Sub 金額_KeyPress(sender As Object, e As KeyPressEventArgs) Handles 金額.KeyPress
        ' Enter in the amount field saves exactly as the save button does.
        If e.KeyChar = vbCr Then
            保存_Click(Nothing, Nothing)

        End If
    End Sub
End Class
