Partial Class InvTopForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox265 As TextBox
    Friend WithEvents TextBox266 As TextBox
    Friend WithEvents TextBox267 As TextBox
    Friend WithEvents TextBox268 As TextBox
    Friend WithEvents TextBox269 As TextBox
    Friend WithEvents TextBox270 As TextBox
    Friend WithEvents TextBox271 As TextBox
    Friend WithEvents TextBox272 As TextBox
    Friend WithEvents TextBox273 As TextBox
    Friend WithEvents TextBox274 As TextBox
    Friend WithEvents TextBox275 As TextBox
    Friend WithEvents TextBox276 As TextBox
    Friend WithEvents TextBox277 As TextBox
    Friend WithEvents TextBox278 As TextBox
    Friend WithEvents TextBox279 As TextBox
    Friend WithEvents TextBox280 As TextBox
    Friend WithEvents TextBox281 As TextBox
    Friend WithEvents TextBox282 As TextBox
    Friend WithEvents TextBox283 As TextBox
    Friend WithEvents TextBox284 As TextBox
    Friend WithEvents TextBox285 As TextBox
End Class
