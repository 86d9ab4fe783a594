Partial Class invform
    Inherits System.Windows.Forms.Form

End Class
