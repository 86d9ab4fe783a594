Public Class MemoNewForm

End Class
