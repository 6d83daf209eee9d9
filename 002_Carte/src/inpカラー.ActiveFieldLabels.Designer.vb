Partial Class inpカラー
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtBox As Label
    Public WithEvents obj As Label
End Class
