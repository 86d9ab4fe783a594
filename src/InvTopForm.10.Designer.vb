Partial Class InvTopForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox307 As TextBox
    Friend WithEvents TextBox308 As TextBox
    Friend WithEvents TextBox309 As TextBox
    Friend WithEvents TextBox310 As TextBox
    Friend WithEvents TextBox311 As TextBox
    Friend WithEvents TextBox312 As TextBox
    Friend WithEvents TextBox313 As TextBox
    Friend WithEvents TextBox314 As TextBox
    Friend WithEvents TextBox315 As TextBox
    Friend WithEvents TextBox316 As TextBox
    Friend WithEvents TextBox317 As TextBox
    Friend WithEvents TextBox318 As TextBox
    Friend WithEvents TextBox319 As TextBox
    Friend WithEvents TextBox320 As TextBox

    Friend WithEvents TextBox224 As TextBox
    Friend WithEvents TextBox225 As TextBox
    Friend WithEvents TextBox226 As TextBox
    Friend WithEvents TextBox227 As TextBox
    Friend WithEvents TextBox228 As TextBox
    Friend WithEvents TextBox229 As TextBox
    Friend WithEvents TextBox230 As TextBox
    Friend WithEvents TextBox231 As TextBox
End Class
