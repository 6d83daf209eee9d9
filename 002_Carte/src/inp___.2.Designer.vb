Partial Class inpカラー
    Inherits System.Windows.Forms.Form

End Class
