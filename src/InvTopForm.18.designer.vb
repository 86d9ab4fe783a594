Partial Class InvTopForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PAddBut As System.Windows.Forms.Button
    Friend WithEvents BarOr As System.Windows.Forms.Panel
    Friend WithEvents barBr As System.Windows.Forms.Panel
    Friend WithEvents barGr As System.Windows.Forms.Panel
    Friend WithEvents pdaBox As System.Windows.Forms.ComboBox
    Friend WithEvents jobStatCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents AddressCombo As System.Windows.Forms.ComboBox
    Friend WithEvents serviceBox As System.Windows.Forms.TextBox
    Friend WithEvents serviceLabel As System.Windows.Forms.Label
    Friend WithEvents picShowCk As System.Windows.Forms.CheckBox
    Friend WithEvents contactsBut As System.Windows.Forms.Button
    Friend WithEvents contactNumbox As System.Windows.Forms.TextBox

    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label

    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents taxck As System.Windows.Forms.CheckBox
    Friend WithEvents ehrsBox As System.Windows.Forms.TextBox
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents emailbox As System.Windows.Forms.Button
    Friend WithEvents FileListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents FindwebBut As System.Windows.Forms.Button
    Friend WithEvents MapBut1 As System.Windows.Forms.Button
    Friend WithEvents colbut As System.Windows.Forms.Button
    Friend WithEvents colPanel As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents blkbut As System.Windows.Forms.RadioButton
    Friend WithEvents C8Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C7Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C6Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C5Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C4Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C3Ck As System.Windows.Forms.RadioButton
    Friend WithEvents C2Ck As System.Windows.Forms.RadioButton
End Class
