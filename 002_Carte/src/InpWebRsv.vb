' A Windows form that draws with a drop shadow and, when it loads, sizes its per-item label arrays
' from the item maximum in M_設定.
Imports System.Drawing.Printing
Imports System.Text
Imports System.Data.SqlClient

Public Class InpWebRsv
#Region "パブリック API"
    Private Const CS_DROPSHADOW = &H20000
    ''' <summary>
    ''' The class style is read when the window handle is created, so OR-ing in the shadow bit
    ''' affects only newly created windows.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW ' ウィンドウに影を付ける
            Return cp
        End Get
    End Property
#End Region
#Region "初期値コンフィグ"
    Private InitPosX As Integer = 22 : Private InitPosY As Integer = 46
    Private LblHeight As Integer = 17
#End Region
#Region "フォーム変数"
    Public 項目番号(), 項目(), 施術時間(), 種別(), 金額(), 税額(), 担当者(), アシスタント() As Label
    Public Keisan() As Label, Zougen_Koumoku() As TextBox, Zougen_Suuchi() As TextBox, Zougen() As Button
#End Region
#Region "デフォルトのプリンタ名を取得する"
    ''' <summary>
    ''' The Win32 call fills the buffer with the default printer name; if the buffer is too small it
    ''' returns False and sets size to the length needed.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("winspool.drv", CharSet:=System.Runtime.InteropServices.CharSet.Auto)> Private Shared Function GetDefaultPrinter(ByVal pszBuffer As System.Text.StringBuilder, ByRef size As Integer) As Boolean
    End Function
#End Region

#Region "毎ページ、抽出処理の開始インデックスと、列挙する行数"
    Private m_currentPage As Integer = 0
#End Region

    Private Sub InpWebRsv_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ReDim takes an upper bound, so a maximum of 10 gives 11 slots (0 to 10); each slot stays
        ' Nothing until a Label is assigned.
        ReDim 項目番号(M_設定.KaikeiKoumokuMax), 項目(M_設定.KaikeiKoumokuMax), 施術時間(M_設定.KaikeiKoumokuMax), 種別(M_設定.KaikeiKoumokuMax)
        ReDim 金額(M_設定.KaikeiKoumokuMax), 税額(M_設定.KaikeiKoumokuMax), 担当者(M_設定.KaikeiKoumokuMax), アシスタント(M_設定.KaikeiKoumokuMax)

    End Sub

End Class
