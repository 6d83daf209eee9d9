' Holds the field declarations of the 会計 form: its printing objects, toolbar labels and buttons, a
' totals grid, a timer, colour slots and a native call that reads the default printer. Controls
' declared WithEvents let methods in the form's other partial files handle their events through
' Handles clauses. Option Explicit On makes any undeclared variable here a compile error.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 会計
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These three printing fields, like the other control fields, are Nothing until something
    ''' assigns them, so an event handler that runs earlier must not touch them.
    ''' </summary>
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents MenuForPrint As MenuStrip
    Friend WithEvents ToolStripLabel17 As ToolStripLabel
    Friend WithEvents ToolStripLabel18 As ToolStripLabel
    Friend WithEvents ToolStripLabel19 As ToolStripLabel
    Friend WithEvents ToolStrip_Date As ToolStripLabel
    Friend WithEvents ToolStripLabel21 As ToolStripLabel
    Friend WithEvents ToolStripLabel22 As ToolStripLabel
    Friend WithEvents ToolStripLabel23 As ToolStripLabel
    Friend WithEvents ToolStripLabel24 As ToolStripLabel
    Friend WithEvents ToolStripLabel25 As ToolStripLabel
    Friend WithEvents ToolStripLabel26 As ToolStripLabel
    Friend WithEvents ToolStripLabel27 As ToolStripLabel
    Friend WithEvents ToolStripLabel28 As ToolStripLabel
    Friend WithEvents ToolStrip_Page_ As ToolStripLabel
    Friend WithEvents ToolStripLabel30 As ToolStripLabel
    Friend WithEvents ToolStripLabel32 As ToolStripLabel
    Friend WithEvents ToolStripLabel33 As ToolStripLabel
    Friend WithEvents ToolStripLabel20 As ToolStripLabel
    Friend WithEvents 再来店率 As ToolStripButton
    Friend WithEvents Label7 As Label
    Friend WithEvents Min As ToolStripButton
    Friend WithEvents 月報印刷 As ToolStripButton
    Friend WithEvents ToolStripLabel34 As ToolStripLabel
    Friend WithEvents ToolStripLabel29 As ToolStripLabel
    Friend WithEvents ToolStripLabel31 As ToolStripLabel
    Friend WithEvents ToolStripLabel35 As ToolStripLabel
    Friend WithEvents Label6 As Label
    Friend WithEvents DGV_Goukei As DataGridView
    Friend WithEvents ToolStripLabel7 As ToolStripLabel
    Friend WithEvents ToolStripLabel36 As ToolStripLabel
    Friend WithEvents Nippow_Prn As ToolStripButton
    Friend WithEvents Nippou As ToolStripButton
    Friend WithEvents ToolStripLabel37 As ToolStripLabel
    Friend WithEvents ToolStripLabel39 As ToolStripLabel
    Friend WithEvents ToolStripLabel38 As ToolStripLabel
    Friend WithEvents btn簡易売上 As ToolStripButton
    Friend WithEvents 売上表 As ToolStripButton
    Friend WithEvents TimerDGV_MouceClick As Timer

    ''' <summary>
    ''' Win32 window-class style bit that asks for a drop shadow; it has an effect only when OR-ed
    ''' into the ClassStyle of the form's CreateParams.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000

    ''' <summary>
    ''' Unlike the control fields, this is Public and not WithEvents, so outside code can replace
    ''' it, but its events cannot be bound with Handles.
    ''' </summary>
    Public ToolTip1 As ToolTip
    '******************************************************************************
    '   座標原点設定
    '******************************************************************************
    ''' <summary>
    ''' Color is a structure, so each of these holds Color.Empty until it is assigned.
    ''' </summary>
    Dim 会計DGV_Tantou_backcolor As Color
    Dim 会計DGV2_backcolor As Color
    Dim 会計_backcolor As Color
    Dim TmpColor As Color

    ''' <summary>
    ''' Native Win32 call: pass size as the buffer capacity in characters. When the buffer is too
    ''' small it returns False and sets size to the required length, counting the terminating null,
    ''' so a 5-character printer name needs size 6.
    ''' </summary>
    <DllImport("winspool.drv", CharSet:=CharSet.Auto)>
    Private Shared Function GetDefaultPrinter(
pszBuffer As StringBuilder, ByRef size As Int32) _
As Boolean
    End Function

End Class
