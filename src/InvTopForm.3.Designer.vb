Partial Class InvTopForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox203 As TextBox
    Friend WithEvents TextBox204 As TextBox
    Friend WithEvents TextBox205 As TextBox
    Friend WithEvents TextBox206 As TextBox
    Friend WithEvents TextBox207 As TextBox
    Friend WithEvents TextBox208 As TextBox
    Friend WithEvents TextBox209 As TextBox
    Friend WithEvents TextBox210 As TextBox
    Friend WithEvents TextBox211 As TextBox
    Friend WithEvents TextBox212 As TextBox
    Friend WithEvents TextBox213 As TextBox
    Friend WithEvents TextBox214 As TextBox
    Friend WithEvents TextBox215 As TextBox
    Friend WithEvents TextBox216 As TextBox
    Friend WithEvents TextBox217 As TextBox
    Friend WithEvents TextBox218 As TextBox
    Friend WithEvents TextBox219 As TextBox
    Friend WithEvents TextBox220 As TextBox
    Friend WithEvents TextBox241 As TextBox
    Friend WithEvents TextBox261 As TextBox
    Friend WithEvents TextBox262 As TextBox
    Friend WithEvents TextBox263 As TextBox
    Friend WithEvents TextBox264 As TextBox
End Class
