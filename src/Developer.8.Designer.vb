Partial Class Developer
    Inherits System.Windows.Forms.Form

End Class
