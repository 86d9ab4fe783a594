Partial Class partInputForm
    Inherits System.Windows.Forms.Form
    
    Friend WithEvents OnHireCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents addvaluebox As System.Windows.Forms.TextBox
    Friend WithEvents Pictureview As System.Windows.Forms.PictureBox
    Friend WithEvents listsuppBut As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents LinkQtyBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LinkPartnumBox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents catLabel As System.Windows.Forms.TextBox
    Friend WithEvents supLabel As System.Windows.Forms.TextBox
    Friend WithEvents LinkrecnumBox As System.Windows.Forms.TextBox
    Friend WithEvents PictBut As System.Windows.Forms.Button
    Friend WithEvents OkNextBut As System.Windows.Forms.Button
    Friend WithEvents OkCOPYBut As System.Windows.Forms.Button
    Friend WithEvents MustHaveCk As System.Windows.Forms.CheckBox
    Friend WithEvents BuildCk As System.Windows.Forms.CheckBox
    Friend WithEvents repLabel As System.Windows.Forms.Label
    Friend WithEvents TaxBBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents BulkPerBox As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents bulkBox As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents buyBox As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents savenote As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents linknameLabel As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents minStkCk As System.Windows.Forms.CheckBox
    Friend WithEvents instocklabel As System.Windows.Forms.Label
    Friend WithEvents addQutBox As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents bOrdBox As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents groupChangeBut As System.Windows.Forms.Button
    Friend WithEvents groupComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents noteCk As System.Windows.Forms.CheckBox
    Friend WithEvents catlogREPLabel As System.Windows.Forms.Label

End Class
