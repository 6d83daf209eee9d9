Partial Class inpパーマ
    Inherits System.Windows.Forms.Form

End Class
