' Partial half of a Windows Forms form: the constructor builds its controls with
' InitializeComponent, and Dispose releases the designer's component container before the base
' form.
Partial Public Class 会計
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Private InitPosX As Integer = 3
    Private InitPosY As Integer = 21
    Private LblHeight As Integer = 14
    Private LblWidth1 As Integer = 39
    Private LblWidth2 As Integer = 20
    Private 会計DGV_Tantou_Top As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
