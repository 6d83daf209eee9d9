Namespace My

    ' Under Mono an exception that a window's message handler lets through ends the program (on
    ' Windows a dialog offers to continue). Mono's MDI manager throws one whenever a form taken out
    ' of カルテ's MDI area is moved or resized, as LoginForm does for the 会計 views, so under Mono
    ' such an exception is written to the error output and the program goes on. Mono's TextRenderer
    ' measures an AutoSize label too low to hold its text and then draws none (inp金種's 先月からの繰越,
    ' 売上計 ...), so under Mono the labels draw with Graphics, as the tests' host does.
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            If Type.GetType("Mono.Runtime") Is Nothing Then Return
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(True)
            AddHandler System.Windows.Forms.Application.ThreadException, Sub(s, t) Console.Error.WriteLine(t.Exception)
        End Sub
    End Class

End Namespace
