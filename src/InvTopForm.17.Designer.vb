Partial Class InvTopForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents b34 As System.Windows.Forms.Button
    Friend WithEvents b32 As System.Windows.Forms.Button
    Friend WithEvents b31 As System.Windows.Forms.Button
    Friend WithEvents b30 As System.Windows.Forms.Button
    Friend WithEvents b29 As System.Windows.Forms.Button
    Friend WithEvents b28 As System.Windows.Forms.Button
    Friend WithEvents b27 As System.Windows.Forms.Button
    Friend WithEvents b26 As System.Windows.Forms.Button
    Friend WithEvents b24 As System.Windows.Forms.Button
    Friend WithEvents b23 As System.Windows.Forms.Button
    Friend WithEvents b22 As System.Windows.Forms.Button
    Friend WithEvents b21 As System.Windows.Forms.Button
    Friend WithEvents b20 As System.Windows.Forms.Button
    Friend WithEvents b19 As System.Windows.Forms.Button
    Friend WithEvents b18 As System.Windows.Forms.Button
    Friend WithEvents b16 As System.Windows.Forms.Button
    Friend WithEvents b15 As System.Windows.Forms.Button
    Friend WithEvents b14 As System.Windows.Forms.Button
    Friend WithEvents b13 As System.Windows.Forms.Button
    Friend WithEvents b12 As System.Windows.Forms.Button
    Friend WithEvents b11 As System.Windows.Forms.Button
    Friend WithEvents b10 As System.Windows.Forms.Button
    Friend WithEvents hotkeyBut As System.Windows.Forms.Button
    Friend WithEvents pay2but As System.Windows.Forms.Button
    Friend WithEvents hotkeyCk As System.Windows.Forms.CheckBox
    Friend WithEvents listfullCk As System.Windows.Forms.CheckBox
    Friend WithEvents scanbackCk As System.Windows.Forms.CheckBox
    Friend WithEvents Timebox As System.Windows.Forms.TextBox
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents emailPanel As System.Windows.Forms.Panel
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents TextBox401 As TextBox
    Friend WithEvents Label84 As Label
    Friend WithEvents GrPan As Panel
    Friend WithEvents BrPan As Panel
    Friend WithEvents OrPan As Panel
    Friend WithEvents collateCk As CheckBox
    Friend WithEvents marktag As Label
    Friend WithEvents marktagCk As CheckBox
    Friend WithEvents notaxCk As CheckBox
    Friend WithEvents Label140 As Label
    Friend WithEvents PEditBut As Button
End Class
