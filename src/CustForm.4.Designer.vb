Partial Class custForm
    Inherits System.Windows.Forms.Form

End Class
