Partial Class invform
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TaxxQutCk As CheckBox
    Friend WithEvents RepNoPrtCk As CheckBox
    Friend WithEvents Label59 As Label
    Friend WithEvents BinCk As CheckBox
    Friend WithEvents Label60 As Label
    Friend WithEvents vlineHideCK As CheckBox
    Friend WithEvents ActTotPrtBut As Button
    Friend WithEvents TwoAddressCK As CheckBox
    Friend WithEvents flash As PictureBox
    Friend WithEvents servmanCk As CheckBox
    Friend WithEvents listAllInvBut As Button
    Friend WithEvents notpaidlistBut As Button
    Friend WithEvents SignCk As CheckBox
    Friend WithEvents scrNoBox As TextBox
    Friend WithEvents sermanCk As CheckBox
    Friend WithEvents PrtCatNumCk As CheckBox
    Friend WithEvents discountChk As CheckBox
    Friend WithEvents CondPaidCk As CheckBox
    Friend WithEvents conditionsF2Ck As CheckBox
    Friend WithEvents WeightCk As CheckBox
    Friend WithEvents NameFontBut As Button
    Friend WithEvents BookUpbut As Button
    Friend WithEvents bookDnBut As Button
    Friend WithEvents PreBox As TextBox
    Friend WithEvents BookLabel As Label
    Friend WithEvents loadedLabel As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Label62 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents proformaCk As CheckBox
    Friend WithEvents FontCombo As ComboBox
    Friend WithEvents fontLabel As Label
    Friend WithEvents noEmailPr As CheckBox
    Friend WithEvents QtyRightCk As CheckBox
End Class
