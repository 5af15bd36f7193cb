Partial Class LEK01
    Inherits System.Windows.Forms.Form

End Class
