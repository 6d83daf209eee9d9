' Declares the state for the 予約表 form: designer-placed labels for a reservation list, a
' mouse-click timer, a SQL data adapter, a grid cell position, the current week, person and time
' selection, and public control arrays for per-person schedule fields. Because the class is
' Partial, every field here is shared by all parts of 予約表.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 予約表
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The numbered label sets differ in length: 日付 runs to 10, 名前 to 9 and オーダー to 8.
    ''' </summary>
    Friend WithEvents Label119 As Label
    Friend WithEvents 日付10 As Label
    Friend WithEvents 名前9 As Label
    Friend WithEvents Label122 As Label
    Friend WithEvents 日付9 As Label
    Friend WithEvents オーダー8 As Label
    Friend WithEvents オーダー7 As Label
    Friend WithEvents 名前8 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents 日付8 As Label
    Friend WithEvents 名前7 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents 日付7 As Label
    Friend WithEvents オーダー6 As Label
    Friend WithEvents オーダー5 As Label
    Friend WithEvents 名前6 As Label
    Friend WithEvents Label87 As Label
    Friend WithEvents 日付6 As Label
    Friend WithEvents 名前5 As Label
    Friend WithEvents Label90 As Label
    Friend WithEvents 日付5 As Label
    Friend WithEvents オーダー4 As Label
    Friend WithEvents オーダー3 As Label
    Friend WithEvents 名前4 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents 日付4 As Label
    Friend WithEvents 名前3 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents 日付3 As Label
    Friend WithEvents Y_NichiziTitle As Label
    Friend WithEvents Y_OrderTitle As Label
    Friend WithEvents Y_NamaeTitle As Label
    Friend WithEvents オーダー2 As Label
    Friend WithEvents オーダー1 As Label
    Friend WithEvents 名前2 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents 日付2 As Label
    Friend WithEvents 名前1 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents 日付1 As Label
    Friend WithEvents YoyakuTitle As Label
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to its Tick, and a Windows Forms timer raises Tick on
    ''' the UI thread.
    ''' </summary>
    Friend WithEvents TimerDGV_MouceClick As System.Windows.Forms.Timer
    Friend WithEvents row As Label

    'フォームのドロップシャドウ
    Const CS_DROPSHADOW As Integer = &H20000

    Private SQLDA As SqlDataAdapter

    ''' <summary>
    ''' A Dim at class level is Private, so dgvr and dgvc are visible only inside 予約表 and together
    ''' form one cell position.
    ''' </summary>
    Dim dgvr As Integer                 'dataGridViewの行
    Dim dgvc As Integer                 'dataGridViewの横

    Private FileName As String

    Private WeekName As String          '選択している週間名
    Private SelectStylistNum As Integer '選択しているスタイリストナンバー
    Private SelectTime As String        '選択しているスタイリストの時間

    ''' <summary>
    ''' As a DateTime it holds DateTime.MinValue until something assigns it.
    ''' </summary>
    Public MonthCarenderDate As DateTime

    ''' <summary>
    ''' Each array stays Nothing until it is assigned, so indexing it earlier throws a
    ''' NullReferenceException.
    ''' </summary>
    Public 担当者() As Label
    Public Open_Zi() As TextBox

    Public Yasumi() As CheckBox

    Public Open_Fun() As TextBox
    Public Close_Zi() As TextBox
    Public Close_Fun() As TextBox
    Public SaisyuuUketuke_Zi() As TextBox
    Public SaisyuuUketuke_Fun() As TextBox
    Public Span_Time() As TextBox

    ''' <summary>
    ''' These Label arrays are separate fields from the individually named 日付, 名前 and オーダー labels
    ''' above.
    ''' </summary>
    Public Y_Hiduke() As Label
    Public Y_Namae() As Label

    Public Y_Order() As Label


    'オートコンプリートの変数

    Private TmpColor As Color
End Class
