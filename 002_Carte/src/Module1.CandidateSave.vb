' Handles the candidate picker form frm候補. SendKohodata copies a chosen candidate into the field
' of whichever input form opened the picker, which it finds from the picker's Frm and Obj labels,
' and then hides the picker and unbinds its grid. 候補保存 adds a candidate string to a table in the
' Candidates database only when that exact value is not already stored, and then hides the picker.
' Both routines read and change the shared frm候補 instance, so its labels must already describe the
' calling form and field.
Imports System.Data.SqlClient

Module Module1

    ''' <summary>
    ''' Routes the candidate first by frm候補.Frm.Text, which names the calling form, and then by
    ''' frm候補.Obj.Text, which names the target field. koumoku and kingaku are used only for the
    ''' inpカット form. If no Case matches, nothing is written and the picker stays open.
    ''' </summary>
    Public Sub SendKohodata(ByVal Kouho As String, ByVal koumoku As String, ByVal kingaku As Integer)
        Select Case frm候補.Frm.Text
            Case "dataQA"
                Select Case frm候補.Obj.Text
                    Case "Q"
                        ' Kouho.Enabled serves as a guard here. If it is already False, the whole
                        ' branch is skipped. If it is True, it is cleared while the text is
                        ' written and set back afterward.
                        If DataQA.Kouho.Enabled Then
                            'コンボの素材用のコントロール
                            DataQA.Kouho.Enabled = False
                            ' Val returns 0 for empty or non-numeric label text, so a missing
                            ' index lands in the exit below. That exit re-enables Kouho and leaves
                            ' the picker visible.
                            Dim index As Integer = CInt(Val(frm候補.lbl_Index.Text))
                            If index = 0 Then DataQA.Kouho.Enabled = True : Exit Sub
                            DataQA.Question(index).Text = Kouho
                            DataQA.Kouho.Enabled = True
                            ' Every successful branch ends with the same three steps: hide the
                            ' picker, make sure it is not visible, and drop the grid's DataSource
                            ' so the next opening binds fresh data.
                            frm候補.Hide()
                            frm候補.Visible = False
                            frm候補.DGV.DataSource = Nothing
                        End If
                    Case "A"
                        If DataQA.Kouho.Enabled Then
                            'コンボの素材用のコントロール
                            DataQA.Kouho.Enabled = False
                            Dim index As Integer = CInt(Val(frm候補.lbl_Index.Text))
                            If index = 0 Then DataQA.Kouho.Enabled = True : Exit Sub
                            DataQA.Answer(index).Text = Kouho
                            DataQA.Kouho.Enabled = True
                            frm候補.Hide()
                            frm候補.Visible = False
                            frm候補.DGV.DataSource = Nothing
                        End If
                End Select
            Case "dataメモ"
                If Dataメモ.Kouho.Enabled Then
                    'コンボの素材用のコントロール
                    Dataメモ.Kouho.Enabled = False
                    Dataメモ.inpMemo.Text = Kouho
                    Dataメモ.Kouho.Enabled = True
                    frm候補.Hide()
                    frm候補.Visible = False
                    frm候補.DGV.DataSource = Nothing
                End If
            ' This is the only branch that uses the item and amount arguments. CStr turns, for
            ' example, 3000 into "3000".
            Case "inpカット"
                Inpカット.スタイル.Text = Kouho
                Inpカット.レジ項目.Text = koumoku
                Inpカット.Kingaku.Text = CStr(kingaku)
                frm候補.Hide()
                frm候補.Visible = False
                frm候補.DGV.DataSource = Nothing
            Case "inpパーマ"
                ' Each Case assigns to the control with the same name on inpパーマ.
                Select Case frm候補.Obj.Text
                    Case "スタイル" : inpパーマ.スタイル.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "技術" : inpパーマ.技術.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液1" : inpパーマ.薬液1.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液2" : inpパーマ.薬液2.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液3" : inpパーマ.薬液3.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液4" : inpパーマ.薬液4.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液5" : inpパーマ.薬液5.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液6" : inpパーマ.薬液6.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液7" : inpパーマ.薬液7.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液8" : inpパーマ.薬液8.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "パート1" : inpパーマ.パート1.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "パート2" : inpパーマ.パート2.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "パート3" : inpパーマ.パート3.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "パート4" : inpパーマ.パート4.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "パート5" : inpパーマ.パート5.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "パート6" : inpパーマ.パート6.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "施術1" : inpパーマ.施術1.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "施術2" : inpパーマ.施術2.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "施術3" : inpパーマ.施術3.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "施術4" : inpパーマ.施術4.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "施術5" : inpパーマ.施術5.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "施術6" : inpパーマ.施術6.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "タイム" : inpパーマ.タイム.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "メモ" : inpパーマ.メモ.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing

                End Select
            Case "inpカラー"
                Select Case frm候補.Obj.Text
                    Case "スタイル" : inpカラー.スタイル.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    ' Both the plain name and the "C"-prefixed name reach the same C-named
                    ' control, so either spelling of Obj works.
                    Case "技術1", "C技術1" : inpカラー.C技術1.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "技術2", "C技術2" : inpカラー.C技術2.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液1", "C薬液1" : inpカラー.C薬液1.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液2", "C薬液2" : inpカラー.C薬液2.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液3", "C薬液3" : inpカラー.C薬液3.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液4", "C薬液4" : inpカラー.C薬液4.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液5", "C薬液5" : inpカラー.C薬液5.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液6", "C薬液6" : inpカラー.C薬液6.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液7", "C薬液7" : inpカラー.C薬液7.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "薬液8", "C薬液8" : inpカラー.C薬液8.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "タイム1" : inpカラー.タイム1.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "タイム2" : inpカラー.タイム2.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                    Case "メモ" : inpカラー.メモ.Text = Kouho : frm候補.Hide() : frm候補.Visible = False : frm候補.DGV.DataSource = Nothing
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Saves one candidate into the table named by strTable. 項目 and 金額 are stored only for tables
    ''' other than Q and A.
    ''' </summary>
    Public Sub 候補保存(ByVal Kouho As String, ByVal strTable As String, ByVal 項目 As String, ByVal 金額 As Integer)
        ' Len returns 0 for both Nothing and an empty string, so neither reaches the database.
        If Len(Kouho) = 0 Then Exit Sub
        Kouho = Trim(Kouho)
        ' The Using block disposes the command and the connection even when a query throws.
        Using cn As New SqlConnection, cm As New SqlCommand
            cn.ConnectionString = SQL_FN_Dir & "Candidates" & SQL_FN_Ext
            cm.Connection = cn
            cn.Open()
            'テーブル名の数字を除く
            If Val(strTable.Substring(Len(strTable) - 1)) <> 0 Then
                strTable = strTable.Substring(0, Len(strTable) - 1)
            End If
            ' The name is wrapped in square brackets, and any "]" inside it is doubled. This keeps
            ' the whole name a single delimited identifier in the concatenated SQL.
            Dim tableName As String = "[" & strTable.Replace("]", "]]") & "]"
            cm.CommandText = "SELECT COUNT(*) FROM " & tableName & " where 候補 = @kouho"
            ' The command object is reused for the INSERT, so @kouho set here is still bound there
            ' and does not need to be added again.
            cm.Parameters.AddWithValue("@kouho", Kouho)
            Dim ret As Integer = CInt(cm.ExecuteScalar)
            ' A count of zero means the trimmed value is not in the table yet. Any existing match
            ' skips the insert, so no duplicates are added.
            If ret = 0 Then
                ' The Q and A tables are written with only the 候補 column. Every other table also
                ' gets 項目 and 金額.
                If strTable = "Q" Or strTable = "A" Then
                    Dim Item As String = " (候補) values (@kouho)"
                    cm.CommandText = "INSERT INTO " & tableName & Item
                Else
                    Dim Item As String = " (候補,項目,金額) values (@kouho , @koumoku , @kingaku)"
                    cm.CommandText = "INSERT INTO " & tableName & Item
                    cm.Parameters.AddWithValue("@koumoku", 項目)
                    ' Str puts a leading space before non-negative numbers, and Trim removes it.
                    ' For example, 1500 becomes " 1500" and then "1500", while -5 stays "-5".
                    cm.Parameters.AddWithValue("@kingaku", Trim(Str(金額)))
                End If
                ' The return value of ExecuteScalar is ignored here. It is used only to run the
                ' INSERT.
                cm.ExecuteScalar()
            End If
        End Using
        ' DoEvents lets pending window messages run before the picker is hidden. The picker is
        ' hidden whether or not a row was inserted.
        My.Application.DoEvents()
        frm候補.Hide()
    End Sub

End Module
