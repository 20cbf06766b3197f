Partial Class jb_tanklari
    Inherits System.Windows.Forms.Form

End Class
