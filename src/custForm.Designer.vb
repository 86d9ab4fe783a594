Partial Class custForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PhLabel As System.Windows.Forms.Label
    Friend WithEvents PhBox As System.Windows.Forms.Label
    Friend WithEvents mobLabel As System.Windows.Forms.Label
    Friend WithEvents spareLabel As System.Windows.Forms.Label
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents sparebox As System.Windows.Forms.Label
    Friend WithEvents mobbox As System.Windows.Forms.Label
    Friend WithEvents totalPanel As System.Windows.Forms.Panel
    Friend WithEvents codebox As System.Windows.Forms.Label
    Friend WithEvents findPanel As System.Windows.Forms.Panel
    Friend WithEvents findOkBut As System.Windows.Forms.Button
    Friend WithEvents FindExitBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents toplabel As System.Windows.Forms.Label
    Friend WithEvents Selectbut As System.Windows.Forms.Button
    Friend WithEvents changebut As System.Windows.Forms.Button
    Friend WithEvents deletebut As System.Windows.Forms.Button
    Friend WithEvents undeletebut As System.Windows.Forms.Button
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents listPanel As System.Windows.Forms.Panel
    Friend WithEvents listbut As System.Windows.Forms.Button
    Friend WithEvents findBut As System.Windows.Forms.Button
    Friend WithEvents Emailbut As System.Windows.Forms.Button
    Friend WithEvents printBut As System.Windows.Forms.Button
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents FaxLabel As System.Windows.Forms.Label
    Friend WithEvents FaxBox As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents findLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents DocBut As System.Windows.Forms.Button
    Friend WithEvents MemoLabel As System.Windows.Forms.Label
End Class
