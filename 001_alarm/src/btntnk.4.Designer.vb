Partial Class btntnk
    Inherits System.Windows.Forms.Form

End Class
