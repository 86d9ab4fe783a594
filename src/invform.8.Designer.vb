Partial Class invform
    Inherits System.Windows.Forms.Form

    Friend WithEvents CondishBut As System.Windows.Forms.Button
    Friend WithEvents loadLastBut1 As System.Windows.Forms.Button
    Friend WithEvents PrintSetBut1 As System.Windows.Forms.Button
    Friend WithEvents okBut1 As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents SoundCk As System.Windows.Forms.CheckBox
    Friend WithEvents defaultTaxBox As System.Windows.Forms.TextBox
    Friend WithEvents PointsBox As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents copyBut As System.Windows.Forms.Button
    Friend WithEvents servDueBut As System.Windows.Forms.Button
    Friend WithEvents lastinvbut As System.Windows.Forms.Button
    Friend WithEvents TotalsPanel As System.Windows.Forms.Panel
    Friend WithEvents TotalsTopLabel As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents pointsLabel As System.Windows.Forms.Label
    Friend WithEvents TotCostLabel As System.Windows.Forms.Label
    Friend WithEvents TotMarkExLabel As System.Windows.Forms.Label
    Friend WithEvents labsellLabel As System.Windows.Forms.Label
    Friend WithEvents ExTaxTotLabel As System.Windows.Forms.Label
    Friend WithEvents InvTotLabel As System.Windows.Forms.Label
    Friend WithEvents PartPaidLabel As System.Windows.Forms.Label
    Friend WithEvents TaxTotLabel As System.Windows.Forms.Label
    Friend WithEvents partsellLabel As System.Windows.Forms.Label
    Friend WithEvents OStandingLabel As System.Windows.Forms.Label
    Friend WithEvents salesCk As System.Windows.Forms.CheckBox
    Friend WithEvents salesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents UserLabel As System.Windows.Forms.Label
    Friend WithEvents monBox As System.Windows.Forms.TextBox
    Friend WithEvents PreToTotBox As System.Windows.Forms.TextBox
    Friend WithEvents jobLabel As System.Windows.Forms.Label
    Friend WithEvents FromNumBox As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents yLabel As System.Windows.Forms.Label
    Friend WithEvents YearBox As System.Windows.Forms.TextBox
    Friend WithEvents mLabel As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MYOpt As System.Windows.Forms.RadioButton
    Friend WithEvents YOpt As System.Windows.Forms.RadioButton
    Friend WithEvents noDateOpt As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents noFindOpt As System.Windows.Forms.RadioButton

End Class
