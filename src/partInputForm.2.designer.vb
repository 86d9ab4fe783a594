Partial Class partInputForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PartBox As TextBox
    Friend WithEvents topbutpanel As Panel
    Friend WithEvents helpBut As Button
    Friend WithEvents tmaxbut As Button
    Friend WithEvents texitbut As Button
    Friend WithEvents Tminbut As Button
    Friend WithEvents helpbox As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents exitbut As Button
    Friend WithEvents topLabel As Label
    Friend WithEvents okbut As Button
    Friend WithEvents Docbut As Button
    Friend WithEvents Printbut As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents banklabel As Label
    Friend WithEvents Desbox As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Taxbox As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents WSalebox As TextBox
    Friend WithEvents Pricebox As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents botPanel As Panel
    Friend WithEvents topPanel As Panel
    Friend WithEvents Catologbox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Catbox As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents DepRemitLabel As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents supplierbox As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Normbox As TextBox
    Friend WithEvents Stockbox As TextBox
    Friend WithEvents mainpanel As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents RBackNum As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Retailbox As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Tradebox As TextBox
End Class
