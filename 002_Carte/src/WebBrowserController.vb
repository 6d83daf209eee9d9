Imports System.Runtime.InteropServices

' ウェブブラウザのコントローラ: on each loaded page window.alert and window.confirm are
' replaced by calls to window.external.Message, which raises ShowMessage so that WB can answer
' the box without it being shown.
<ComVisible(True)>
Public Class WebBrowserController
    Public Event ShowMessage(ByVal sender As Object, ByVal e As ShowMessageEventArgs)

    Public Class ShowMessageEventArgs
        Inherits EventArgs
        Public Result As MsgBoxResult
        Public Handled As Boolean
    End Class

    ' WB makes a new controller on every activation; the previous one lets go of the browser.
    Private Shared Last As WebBrowserController
    Private WithEvents Browser As WebBrowser

    Public Sub New(ByVal web As WebBrowser)
        If Last IsNot Nothing Then Last.Browser = Nothing
        Last = Me
        Browser = web
        Browser.ObjectForScripting = Me
    End Sub

    Private Sub Browser_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles Browser.DocumentCompleted
        If Browser.Document Is Nothing Then Exit Sub
        Browser.Document.InvokeScript("execScript", New Object() {
            "window.alert=function(m){window.external.Message(String(m),false)};" &
            "window.confirm=function(m){return window.external.Message(String(m),true)};", "JavaScript"})
    End Sub

    ' Called by the page: confirm is False for alert, True for confirm (returns the answer).
    Public Function Message(ByVal text As String, ByVal confirm As Boolean) As Boolean
        Dim e As New ShowMessageEventArgs With {.Result = MsgBoxResult.Cancel}
        RaiseEvent ShowMessage(Me, e)
        If Not e.Handled Then e.Result = MsgBox(text, If(confirm, MsgBoxStyle.OkCancel, MsgBoxStyle.OkOnly))
        Return e.Result = MsgBoxResult.Ok
    End Function
End Class
