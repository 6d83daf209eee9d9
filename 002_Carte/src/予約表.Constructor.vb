' Declares the state shared across the 予約表 form's partial class, builds the designer controls in
' the constructor, and releases the designer component container before the base form is disposed.
Partial Public Class 予約表
    Inherits System.Windows.Forms.Form

    Dim cset As String = "ISO-2022-JP"
    Dim serv As String = ""
    Dim port As Integer = 0
    Dim user As String = ""
    Dim pass As String = ""

    '振り分け時刻
    Dim Zyufuku As Integer = 0
    ''' <summary>
    ''' Field initializers run before the constructor body, so each form gets its own empty DataSet,
    ''' while the connection and adapter stay Nothing until assigned.
    ''' </summary>
    Dim dataset As New DataSet()
    Dim olecn As OleDb.OleDbConnection
    Dim adapter As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Public, so other code can read or change it; starts at 5.
    ''' </summary>
    Public Page_Max As Integer = 5     'ページ数


    '＊＊グレーの背景画像（リソース化）
    Dim Gray_Rev As Image = My.Resources.ggray_revev

    Dim Nen As String = ""
    Dim Tuki As String = ""
    Dim Hi As String = ""
    Dim Zikan As String = ""
    Dim Stylist As String = ""
    Dim Shimei As String = ""
    Dim Tantouno As Integer = 1
    Dim Yoyakubi2 As String = ""

    Dim M_StartTime As String = ""
    Dim Y_Menu As String = ""
    Dim M_OrderID As Integer = 0

    '名前格納用のrow,colカウンタ
    Dim regNameCol As Integer = 0
    Dim regNameRow As Integer = 0

    '予約の文字を非表示にする為のカウンタ
    Dim OrderHideCount As Integer = 0

    '予約の文字をオーダー内容に変える為のカウンタ
    Dim OrderTextChg As Integer = 0

    'オーダー色(Brink用）
    Dim BrinkColor As Boolean = False

    Dim TimerTimeCheck As Integer = 0

    'Windows フォーム デザイナーで必要です。

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if releasing components throws.
        Try
            ' Components are released only on an explicit Dispose, not when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
