Partial Class PRP01
    Inherits System.Windows.Forms.Form

End Class
