Imports System.Data.SqlClient
Imports Carte

' The forms and modules keep their state in shared fields, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestData
    ' Points the program at the data folder that tests/run made (CARTE_TEST_APPDIR), as its start
    ' does from the AppDir setting.
    Sub Use()
        Global.Carte.My.MySettings.Default.AppDir = Environment.GetEnvironmentVariable("CARTE_TEST_APPDIR")
        M_設定.SQL_FN_Dir = "Data Source=" & M_設定.SQLName & ";AttachDbFilename=" & Global.Carte.My.MySettings.Default.AppDir & "\"
        Module1.SetDataDir()
    End Sub

    ' The program's default form instances (My.Forms).
    ReadOnly Property Forms As Global.Carte.My.MyProject.MyForms
        Get
            Return Global.Carte.My.MyProject.Forms
        End Get
    End Property

    ' Runs sql (values as @p0, @p1, ...) on a database of the data folder and returns the first value.
    Function Scalar(db As String, sql As String, ParamArray values() As Object) As Object
        Using c As New SqlConnection(M_設定.SQL_FN_Dir & db & M_設定.SQL_FN_Ext)
            c.Open()
            Dim m As New SqlCommand(sql, c)
            For i = 0 To values.Length - 1
                m.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return m.ExecuteScalar()
        End Using
    End Function

    ' Enter typed in a box: raises its KeyPress as the keyboard does.
    Sub PressEnter(box As Control)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ' Answers the next message box with the button whose text starts with one of answers, as a
    ' user does.
    Sub AnswerNextBox(ParamArray answers() As String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   For Each b In f.Controls.OfType(Of Button)()
                                       If answers.Any(Function(a) b.Text.Replace("&", "").StartsWith(a)) Then
                                           t.Stop()
                                           b.PerformClick()
                                           Exit Sub
                                       End If
                                   Next
                               Next
                           End Sub
        t.Start()
    End Sub

    ' カルテ's 月別… menu item: LoginForm with the (empty) password opens that 会計 view.
    Sub LogIn(view As String)
        Forms.LoginForm.NextForm.Text = view
        Forms.LoginForm.Show()
        Forms.LoginForm.Password.Text = ""
        Forms.LoginForm.OK.PerformClick()
    End Sub

    ' A sale on a given day as the journal holds it (amount lines 1-30, 0 where unused).
    Sub JournalSale(day As Date, customer As Integer, total As Integer)
        Dim jurnal As String = "Jurnal\" & day.Year & "\" & day.Month
        Dim n As Integer = CInt(Scalar(jurnal, "SELECT COUNT(*) FROM Tbl1"))
        Dim cols As String = String.Join("", Enumerable.Range(1, 30).Select(Function(i) ", kingaku" & i))
        Dim zeros As String = String.Join("", Enumerable.Range(2, 29).Select(Function(i) ", 0"))
        Scalar(jurnal, "INSERT INTO Tbl1 (番号, 日付, 顧客番号, 合計金額" & cols & ") VALUES (@p0, @p1, @p2, @p3, @p3" & zeros & ")", n + 1, day, customer, total)
    End Sub
End Module
