Partial Class InvTopForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents FindCk As System.Windows.Forms.RadioButton
    Friend WithEvents ScanCk As System.Windows.Forms.RadioButton
    Friend WithEvents PartsList As System.Windows.Forms.ListView
    Friend WithEvents recnum As System.Windows.Forms.ColumnHeader
    Friend WithEvents Part As System.Windows.Forms.ColumnHeader
    Friend WithEvents des As System.Windows.Forms.ColumnHeader
    Friend WithEvents Price As System.Windows.Forms.ColumnHeader
    Friend WithEvents catalogue As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListSizeLgBut As System.Windows.Forms.Button
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents fileBox As System.Windows.Forms.TextBox
    Friend WithEvents RefindCK As System.Windows.Forms.RadioButton
    Friend WithEvents partnumCk As System.Windows.Forms.CheckBox
    Friend WithEvents descripCk As System.Windows.Forms.CheckBox
    Friend WithEvents catalogCk As System.Windows.Forms.CheckBox
    Friend WithEvents groupCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents noteCk As System.Windows.Forms.CheckBox
    Friend WithEvents StockPanel As System.Windows.Forms.Panel
    Friend WithEvents StatPanel As System.Windows.Forms.Panel
    Friend WithEvents PaidCk As System.Windows.Forms.RadioButton
    Friend WithEvents InvCk As System.Windows.Forms.RadioButton
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents firstBox As System.Windows.Forms.TextBox
    Friend WithEvents contactBox As System.Windows.Forms.TextBox
    Friend WithEvents BOrderCk As System.Windows.Forms.RadioButton
    Friend WithEvents LaybuyCk As System.Windows.Forms.RadioButton
    Friend WithEvents EstCk As System.Windows.Forms.RadioButton
    Friend WithEvents QuoteCk As System.Windows.Forms.RadioButton
    Friend WithEvents JobCk As System.Windows.Forms.RadioButton
    Friend WithEvents HireCk As System.Windows.Forms.RadioButton
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents PhBox As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents CityBox As System.Windows.Forms.TextBox
End Class
