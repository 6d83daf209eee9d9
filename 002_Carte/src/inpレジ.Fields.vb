Imports System.IO.StreamWriter
Imports System.Text.Encoding
Imports System.Text
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class inpレジ
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Win32 window class style that adds a drop shadow. It only takes effect when OR-ed into
    ''' CreateParams.ClassStyle; declaring the constant alone changes nothing.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000
    Private InitPosX As Integer
    Private InitPosY As Integer = 50
    Private LblHeight As Integer = 16
    ''' <summary>
    ''' These arrays have no initializer, so they stay Nothing until code assigns them, and indexing
    ''' them before that throws NullReferenceException. They are Public, so code outside this form
    ''' can read or replace them.
    ''' </summary>
    Public 項目番号 As Label()
    Public 項目 As Label()
    Public 施術時間 As Label()
    Public 種別 As Label()
    Public 金額 As Label()
    Public 税額 As Label()
    Public 担当者 As Label()
    Public アシスタント As Label()
    Public RESERVAID As Label()

    ''' <summary>
    ''' The form declares five numbered sets of 増減項目, 増減数値 and 増減 controls. These arrays start as
    ''' Nothing and do not refer to those controls until they are filled.
    ''' </summary>
    Public Keisan As Label()
    Public Zougen_Koumoku As TextBox()
    Public Zougen_Suuchi As TextBox()
    Public Zougen As Button()

    ''' <summary>
    ''' This is a form-level field, so it keeps its value from one print job to the next unless it
    ''' is reset before printing starts.
    ''' </summary>
    Dim m_currentPage As Integer ' 現在のページ数

    ''' <summary>
    ''' Writes the default printer's name into pszBuffer, as winspool.drv's GetDefaultPrinter does;
    ''' that Windows DLL is not there under Mono, so the name comes from the framework's printer
    ''' settings. Returns False when there is no printer.
    ''' </summary>
    Private Shared Function GetDefaultPrinter(ByVal pszBuffer As System.Text.StringBuilder, ByRef size As System.Int32) As Boolean
        pszBuffer.Append(New PrinterSettings().PrinterName)
        size = pszBuffer.Length + 1
        Return pszBuffer.Length > 0
    End Function


End Class
