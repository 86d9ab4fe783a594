Partial Class ageForm
    Inherits System.Windows.Forms.Form

End Class
