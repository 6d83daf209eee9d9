' Loads per-customer picture files into the colour and cut picture-box grids, and reads or writes
' the product, memo and Q&A columns of the current customer in SQL Server databases. Every method
' keys its work on Data顧客.No.Text. Image names use that value mod 100, and SQL rows use the whole
' value as 番号. Each database routine builds its connection string from SQL_FN_Dir, a database name
' and SQL_FN_Ext, retries the open until it succeeds, then issues scalar commands one column or
' column pair at a time. The save routines create an empty key row when none exists before
' updating, and メモデータ保存 reloads the memo view afterwards.
Partial Module Module1
	''' <summary>
	''' Fills row N of the six colour picture boxes from ClrJpgDir. For row 1 it also shows each
	''' loaded file path in LB11 to LB16.
	''' </summary>
	Public Sub ClrJpg(N As Integer)
		CreateClrJpgDir()
		Try
			' Clearing first means a slot whose file is missing ends up empty rather than keeping
			' the previous customer's picture. An N outside the arrays' range is absorbed here.
			Dataカラー.PB1(N).Image = Nothing
			Dataカラー.PB2(N).Image = Nothing
			Dataカラー.PB3(N).Image = Nothing
			Dataカラー.PB4(N).Image = Nothing
			Dataカラー.PB5(N).Image = Nothing
			Dataカラー.PB6(N).Image = Nothing
		Catch ex As Exception
		End Try
		If N = 1 Then
			Try
				Dataカラー.LB11.Text = ""
				Dataカラー.LB12.Text = ""
				Dataカラー.LB13.Text = ""
				Dataカラー.LB14.Text = ""
				Dataカラー.LB15.Text = ""
				Dataカラー.LB16.Text = ""
			Catch ex As Exception
			End Try
		End If

		Dim Dt2 As String = ClrJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-"
		Try
			' Worked example: customer No 1234 gives 1234 Mod 100 = 34, so row N=2, slot 1
			' searches for names built from "34-21" plus a wildcard extension. Customers whose
			' numbers end in the same two digits resolve to the same names. Str pads positive
			' numbers with a leading space, which Trim removes.
			Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(N)) & "1" & ".*"
			Dim FileList2 As String() = System.IO.Directory.GetFiles(ClrJpgDir, FN2 & ".*")
			' Only the first match is used. An empty result makes FileList2(0) throw
			' IndexOutOfRangeException, and the empty Catch absorbs it, so this box stays blank
			' while later slots still load.
			Dataカラー.PB1(N).Image = CreateImage(FileList2(0))
			If N = 1 Then Dataカラー.LB11.Text = FileList2(0)
		Catch ex As Exception
		End Try
		Try
			Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(N)) & "2" & ".*"
			Dim FileList2 As String() = System.IO.Directory.GetFiles(ClrJpgDir, FN2 & ".*")
			Dataカラー.PB2(N).Image = CreateImage(FileList2(0))
			If N = 1 Then Dataカラー.LB12.Text = FileList2(0)
		Catch ex As Exception
		End Try
		Try
			Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(N)) & "3" & ".*"
			Dim FileList2 As String() = System.IO.Directory.GetFiles(ClrJpgDir, FN2 & ".*")
			Dataカラー.PB3(N).Image = CreateImage(FileList2(0))
			If N = 1 Then Dataカラー.LB13.Text = FileList2(0)
		Catch ex As Exception
		End Try
		Try
			Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(N)) & "4" & ".*"
			Dim FileList2 As String() = System.IO.Directory.GetFiles(ClrJpgDir, FN2 & ".*")
			Dataカラー.PB4(N).Image = CreateImage(FileList2(0))
			If N = 1 Then Dataカラー.LB14.Text = FileList2(0)
		Catch ex As Exception
		End Try
		Try
			Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(N)) & "5" & ".*"
			Dim FileList2 As String() = System.IO.Directory.GetFiles(ClrJpgDir, FN2 & ".*")
			Dataカラー.PB5(N).Image = CreateImage(FileList2(0))
			If N = 1 Then Dataカラー.LB15.Text = FileList2(0)
		Catch ex As Exception
		End Try
		Try
			Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(N)) & "6" & ".*"
			Dim FileList2 As String() = System.IO.Directory.GetFiles(ClrJpgDir, FN2 & ".*")
			Dataカラー.PB6(N).Image = CreateImage(FileList2(0))
			If N = 1 Then Dataカラー.LB16.Text = FileList2(0)
		Catch ex As Exception
		End Try

	End Sub

	''' <summary>
	''' Same lookup as ClrJpg, run over all five rows of DataカットPB against CutJpgDir. Only row 1
	''' also shows paths in LB11 to LB16.
	''' </summary>
	Public Sub CutPBJpg()
		CreateCutJpgDir()
		For i As Integer = 1 To 5
			Try
				DataカットPB.PB1(i).Image = Nothing
				DataカットPB.PB2(i).Image = Nothing
				DataカットPB.PB3(i).Image = Nothing
				DataカットPB.PB4(i).Image = Nothing
				DataカットPB.PB5(i).Image = Nothing
				DataカットPB.PB6(i).Image = Nothing
			Catch ex As Exception
				Debug.Print(ex.Message)
			End Try
			If i = 1 Then
				Try
					DataカットPB.LB11.Text = ""
					DataカットPB.LB12.Text = ""
					DataカットPB.LB13.Text = ""
					DataカットPB.LB14.Text = ""
					DataカットPB.LB15.Text = ""
					DataカットPB.LB16.Text = ""
				Catch ex As Exception
				End Try
			End If
			Dim Dt2 As String = CutJpgDir & Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-"

			Try
				Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(i)) & "1" & ".*"
				Dim FileList2 As String() = System.IO.Directory.GetFiles(CutJpgDir, FN2 & ".*")
				DataカットPB.PB1(i).Image = CreateImage(FileList2(0))
				If i = 1 Then DataカットPB.LB11.Text = FileList2(0)
			Catch ex As Exception
				' Only the clearing step and slot 1 report failures to the debug output. The other
				' slots fail silently.
				Debug.Print(ex.Message)
			End Try
			Try
				Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(i)) & "2" & ".*"
				Dim FileList2 As String() = System.IO.Directory.GetFiles(CutJpgDir, FN2 & ".*")
				DataカットPB.PB2(i).Image = CreateImage(FileList2(0))
				If i = 1 Then DataカットPB.LB12.Text = FileList2(0)
			Catch ex As Exception
			End Try
			Try
				Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(i)) & "3" & ".*"
				Dim FileList2 As String() = System.IO.Directory.GetFiles(CutJpgDir, FN2 & ".*")
				DataカットPB.PB3(i).Image = CreateImage(FileList2(0))
				If i = 1 Then DataカットPB.LB13.Text = FileList2(0)
			Catch ex As Exception
			End Try
			Try
				Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(i)) & "4" & ".*"
				Dim FileList2 As String() = System.IO.Directory.GetFiles(CutJpgDir, FN2 & ".*")
				DataカットPB.PB4(i).Image = CreateImage(FileList2(0))
				If i = 1 Then DataカットPB.LB14.Text = FileList2(0)
			Catch ex As Exception
			End Try
			Try
				Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(i)) & "5" & ".*"
				Dim FileList2 As String() = System.IO.Directory.GetFiles(CutJpgDir, FN2 & ".*")
				DataカットPB.PB5(i).Image = CreateImage(FileList2(0))
				If i = 1 Then DataカットPB.LB15.Text = FileList2(0)
			Catch ex As Exception
			End Try
			Try
				Dim FN2 As String = Trim(Str(Val(Data顧客.No.Text) Mod 100)) & "-" & Trim(Str(i)) & "6" & ".*"
				Dim FileList2 As String() = System.IO.Directory.GetFiles(CutJpgDir, FN2 & ".*")
				DataカットPB.PB6(i).Image = CreateImage(FileList2(0))
				If i = 1 Then DataカットPB.LB16.Text = FileList2(0)
			Catch ex As Exception
			End Try
		Next
	End Sub

	''' <summary>
	''' Shows the 20 date/product pairs held in columns 日付1..20 and 商品名1..20 of the customer's
	''' T_syou_hanbai row.
	''' </summary>
	Public Sub 商品データ表示()
		Data商品.Cursor = Cursors.WaitCursor
		' DoEvents lets the wait cursor paint before the blocking database work starts.
		Application.DoEvents()
		Dim Cn As New SqlClient.SqlConnection
		Dim Cm As New SqlClient.SqlCommand

		Cn.ConnectionString = SQL_FN_Dir & "Hanbai" & SQL_FN_Ext
		' Repeats until Open succeeds. Each failure shows the message and calls ChkSql before
		' retrying, so the queries below never run on a closed connection.
		While True
			Try
				Cn.Open()
			Catch ex As Exception
				If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
				End If
				ChkErrMess(ex.Message)
				Message_Show(ex.Message)
				ChkSql()
				Application.DoEvents()
				Continue While
			End Try
			Exit While
		End While
		Cm.Connection = Cn
		For i As Integer = 1 To 20
			Dim N As String = Trim(Str(i))
			Dim ss As String = "SELECT 日付" & N & " FROM T_syou_hanbai where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
			Cm.CommandText = ss
			Try
				' Convert.ToString turns a missing row (Nothing) or a database NULL into an empty
				' string, so a customer with no row shows blank fields.
				Data商品.s_date(i).Text = Convert.ToString(Cm.ExecuteScalar())
			Catch ex As Exception
			End Try
			Cm.CommandText = "SELECT 商品名" & N & " FROM T_syou_hanbai where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
			Try
				Data商品.sina(i).Text = Convert.ToString(Cm.ExecuteScalar())
			Catch ex As Exception
			End Try
			Application.DoEvents()
		Next i
		Cn.Close()
		Cn.Dispose()
		Data商品.Cursor = Cursors.Default
		Application.DoEvents()
	End Sub
	''' <summary>
	''' Writes all 20 date/product pairs from Data商品 into the customer's T_Syou_Hanbai row, creating
	''' the row first if needed.
	''' </summary>
	Public Sub 商品データ保存()
		Data商品.Cursor = Cursors.WaitCursor
		Application.DoEvents()
		Dim Cn As New SqlClient.SqlConnection
		Dim Cm As New SqlClient.SqlCommand
		Cn.ConnectionString = SQL_FN_Dir & "Hanbai" & SQL_FN_Ext
		While True
			Try
				Cn.Open()
			Catch ex As Exception
				ChkErrMess(ex.Message)
				Message_Show(ex.Message)

				ChkSql()
				Application.DoEvents()
				Continue While
			End Try
			Exit While
		End While
		Cm.Connection = Cn
		Cm.CommandText = "SELECT COUNT(*) FROM T_Syou_Hanbai where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""
		' An UPDATE changes nothing when no row matches, so this count decides whether the key row
		' must be inserted first.
		Dim Ret As Integer = Cm.ExecuteScalar()
		If Ret <> 0 Then
		Else
			Cm.CommandText = "INSERT INTO T_Syou_Hanbai (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
			Try
				Cm.ExecuteScalar()
			Catch ex As Exception
			End Try
		End If
		Try
			For i As Integer = 1 To 20
				Dim Num As String = Trim(Str(i))
				Dim qs As String = ""
				qs = "日付" & Num & "=@s_date,"
				qs = qs & " 商品名" & Num & "=@sina"
				Cm.CommandText = "UPDATE T_Syou_Hanbai SET " & qs & " where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""
				' The same command object is reused on every pass, so the previous @s_date and
				' @sina parameters must be removed before adding them again.
				Cm.Parameters.Clear()
				Cm.Parameters.AddWithValue("@s_date", Data商品.s_date(i).Text)
				Cm.Parameters.AddWithValue("@sina", Data商品.sina(i).Text)
				Cm.ExecuteScalar()
				Cm.Parameters.Clear()
			Next i
		Finally
			' Runs even if an UPDATE throws. The exception still propagates, so Inp is cleared
			' only after all 20 pairs have been written.
			Cn.Close()
			Cn.Dispose()
			Data商品.Cursor = Cursors.Default
		End Try
		Data商品.Inp.Text = ""
		Application.DoEvents()
	End Sub
	''' <summary>
	''' Loads the ten memo date/text pairs, columns 日付1..10 and メモ1..10, of the customer's T_MEMO
	''' row.
	''' </summary>
	Public Sub メモデータ表示()
		Dim Cn As New SqlClient.SqlConnection
		Dim Cm As New SqlClient.SqlCommand

		Cn.ConnectionString = SQL_FN_Dir & "MEMO" & SQL_FN_Ext
		While True
			Try
				Cn.Open()
			Catch ex As Exception
				If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
				End If
				ChkErrMess(ex.Message)
				Message_Show(ex.Message)

				ChkSql()
				Application.DoEvents()
				Continue While
			End Try
			Exit While
		End While
		Cm.Connection = Cn
		For i As Integer = 1 To 10
			Dim N As String = Trim(Str(i))
			Cm.CommandText = "SELECT 日付" & N & " FROM T_MEMO where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
			Try
				' The value is assigned without Convert.ToString, so one that cannot become text,
				' such as a database NULL, throws and the Catch blanks the field.
				Dataメモ.hiduke(i).Text = Cm.ExecuteScalar
			Catch ex As Exception
				Dataメモ.hiduke(i).Text = ""
			End Try
			Cm.CommandText = "SELECT メモ" & N & " FROM T_MEMO where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
			Try
				Dataメモ.memo(i).Text = Cm.ExecuteScalar
			Catch ex As Exception
				Dataメモ.memo(i).Text = ""
			End Try
		Next i
		Cn.Close()
		Cn.Dispose()
	End Sub
	''' <summary>
	''' Loads questions Q1..Q10 and answers A1..A10 from T_QA. Because the Catch blocks are empty, a
	''' failed query leaves that box's previous text in place.
	''' </summary>
	Public Sub QAデータ表示()
		Dim Cn As New SqlClient.SqlConnection
		Dim Cm As New SqlClient.SqlCommand
		Cn.ConnectionString = SQL_FN_Dir & "QA" & SQL_FN_Ext
		While True
			Try
				Cn.Open()
			Catch ex As Exception
				If InStr(ex.Message, "オペレーティング システム エラー 5: ") Then
				End If
				ChkErrMess(ex.Message)
				Message_Show(ex.Message)

				ChkSql()
				Application.DoEvents()
				Continue While
			End Try
			Exit While
		End While
		Cm.Connection = Cn
		For i As Integer = 1 To 10
			Dim N As String = Trim(Str(i))
			Cm.CommandText = "SELECT Q" & N & " FROM T_QA where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
			Try
				DataQA.Question(i).Text = Convert.ToString(Cm.ExecuteScalar)
			Catch ex As Exception
			End Try
			Cm.CommandText = "SELECT A" & N & " FROM T_QA where 番号=" & Trim(Str(Val(Data顧客.No.Text)))
			Try
				DataQA.Answer(i).Text = Convert.ToString(Cm.ExecuteScalar)
			Catch ex As Exception
			End Try
		Next i
		Cn.Close()
		Cn.Dispose()

	End Sub

	''' <summary>
	''' Blocks while pumping messages until the browser in WB.Web reports Complete, a completion
	''' flag set elsewhere turns True, and the page body has text. Returns False if reading the body
	''' throws.
	''' </summary>
	Public Function WbWebWait()
		Do

			If WB.Web.ReadyState = WebBrowserReadyState.Complete Then
				Exit Do
			End If
			System.Windows.Forms.Application.DoEvents()
		Loop
		' The flag is reset only after ReadyState reaches Complete, so only a completion signalled
		' after this point ends the next loop.
		WebDocumentCompleted = False
		Do While True
			System.Windows.Forms.Application.DoEvents()
			If WebDocumentCompleted = True Then
				Exit Do
			End If
		Loop
		Try
			' If Document or Body is Nothing, the property access throws and the method returns
			' False instead of waiting.
			Do While Len(WB.Web.Document.Body.InnerText) = 0
				System.Windows.Forms.Application.DoEvents()
			Loop
		Catch ex As Exception
			Return (False)
		End Try
		Return (True)

	End Function

	''' <summary>
	''' Saves the trimmed memo input into slot Num together with today's date. For example, Num=3
	''' writes columns 日付3 and メモ3.
	''' </summary>
	Public Sub メモデータ保存(ByVal Num As Integer)
		Dim Cn As New SqlClient.SqlConnection
		Dim Cm As New SqlClient.SqlCommand

		Cn.ConnectionString = SQL_FN_Dir & "MEMO" & SQL_FN_Ext
		While True
			Try
				Cn.Open()
			Catch ex As Exception
				Message_Show(ex.Message)
				ChkErrMess(ex.Message)
				ChkSql()
				Application.DoEvents()

				Continue While
			End Try
			Exit While
		End While
		Cm.Connection = Cn
		Cm.CommandText = "SELECT COUNT(*) FROM T_MEMO where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""
		Dim Ret As Integer = Cm.ExecuteScalar()
		If Ret <> 0 Then
		Else
			Cm.CommandText = "INSERT INTO T_MEMO (番号) VALUES('" & Trim(Str(Val(Data顧客.No.Text))) & "')"
			Try
				Cm.ExecuteScalar()
			Catch ex As Exception
			End Try
		End If
		Dim qs As String = ""
		' The date is built into the SQL text as a yyyy/MM/dd literal, while the memo text goes
		' through the @memo parameter.
		Dim d As String = Now.ToString("yyyy/MM/dd")
		qs = "日付" & Trim(Str(Num)) & "=N'" & d & "',"
		qs = qs & " メモ" & Trim(Str(Num)) & "=@memo"
		Cm.CommandText = "UPDATE T_MEMO SET " & qs & " where 番号= " & Trim(Str(Val(Data顧客.No.Text))) & ""
		Cm.Parameters.Clear()
		Cm.Parameters.AddWithValue("@memo", Trim(Dataメモ.inpMemo.Text))

		Cm.ExecuteScalar()
		Cn.Close()
		Cn.Dispose()
		' Clearing the input and then calling メモデータ表示 opens a fresh connection and redisplays all
		' ten pairs as they are now stored.
		Dataメモ.inpMemo.Text = ""
		メモデータ表示()
	End Sub
End Module
