Partial Class InvTopForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PicttopPanel As System.Windows.Forms.Panel
    Friend WithEvents picBut As System.Windows.Forms.Button
    Friend WithEvents upPicBut As System.Windows.Forms.Button
    Friend WithEvents maxpicBut As System.Windows.Forms.Button
    Friend WithEvents dnpicbut As System.Windows.Forms.Button
    Friend WithEvents exPicbut As System.Windows.Forms.Button
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents spellBut As System.Windows.Forms.Button
    Friend WithEvents noteBut As System.Windows.Forms.Button
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
    Friend WithEvents spellnoteBut As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pointTxtBox As System.Windows.Forms.TextBox
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents CEmailBut As System.Windows.Forms.Button
    Friend WithEvents HotKeyPanel As System.Windows.Forms.Panel
    Friend WithEvents b1 As System.Windows.Forms.Button
    Friend WithEvents b33 As System.Windows.Forms.Button
    Friend WithEvents b25 As System.Windows.Forms.Button
    Friend WithEvents b17 As System.Windows.Forms.Button
    Friend WithEvents b9 As System.Windows.Forms.Button
    Friend WithEvents b7 As System.Windows.Forms.Button
    Friend WithEvents b6 As System.Windows.Forms.Button
    Friend WithEvents b5 As System.Windows.Forms.Button
    Friend WithEvents b4 As System.Windows.Forms.Button
    Friend WithEvents b3 As System.Windows.Forms.Button
    Friend WithEvents b2 As System.Windows.Forms.Button
    Friend WithEvents m4 As System.Windows.Forms.Button
    Friend WithEvents m3 As System.Windows.Forms.Button
    Friend WithEvents m2 As System.Windows.Forms.Button
    Friend WithEvents m1 As System.Windows.Forms.Button
    Friend WithEvents HotkeyExit As System.Windows.Forms.Button
    Friend WithEvents b8 As System.Windows.Forms.Button
    Friend WithEvents b40 As System.Windows.Forms.Button
    Friend WithEvents b39 As System.Windows.Forms.Button
    Friend WithEvents b38 As System.Windows.Forms.Button
    Friend WithEvents b37 As System.Windows.Forms.Button
    Friend WithEvents b36 As System.Windows.Forms.Button
    Friend WithEvents b35 As System.Windows.Forms.Button
End Class
