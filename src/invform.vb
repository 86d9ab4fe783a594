' Option Explicit On forces every variable in this source to be declared before use. The class
' declares the labels, text boxes, check boxes and buttons of a Windows Forms form as fields. Each
' field is typed with its full System.Windows.Forms name and marked WithEvents, so event handlers
' can bind to it through Handles clauses.
Option Explicit On

Imports System.Drawing.Printing
Imports RareFind.DigitalDocumentCreation
Imports System.Data.OleDb


Partial Public Class invform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly, not only from this
    ''' form. With WithEvents, the Handles bindings follow the field rather than the control:
    ''' assigning a new control to the field moves those handlers to the new instance, and setting
    ''' the field to Nothing unhooks them.
    ''' </summary>
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents StatementBox As System.Windows.Forms.TextBox
    Friend WithEvents OverdueBox As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents PaidBox As System.Windows.Forms.TextBox
    Friend WithEvents notpaidBox As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents noteBox2 As System.Windows.Forms.TextBox
    Friend WithEvents noteBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' Reading Checked through one of these fields while it still holds Nothing throws a
    ''' NullReferenceException, so a control must be assigned to the field before any code queries
    ''' it.
    ''' </summary>
    Friend WithEvents FiveCentCk As System.Windows.Forms.CheckBox
    Friend WithEvents GstCk As System.Windows.Forms.CheckBox
    Friend WithEvents FourDecCk As System.Windows.Forms.CheckBox
    Friend WithEvents TotInvBox As System.Windows.Forms.TextBox
    Friend WithEvents AutoTaxRateCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ShowPrintOnlyCk As System.Windows.Forms.CheckBox
    Friend WithEvents daysOldBox As System.Windows.Forms.TextBox
    Friend WithEvents PaidOnStateCk As System.Windows.Forms.CheckBox
    Friend WithEvents CodeBox As System.Windows.Forms.TextBox
    Friend WithEvents SpareBox As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents JobBox As System.Windows.Forms.TextBox
    Friend WithEvents orderBox As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents NoItemsCk As System.Windows.Forms.CheckBox
    Friend WithEvents InvStatementCk As System.Windows.Forms.CheckBox
    Friend WithEvents IndentCk As System.Windows.Forms.CheckBox
    Friend WithEvents LineAmtCk As System.Windows.Forms.CheckBox
    Friend WithEvents NoPartCk As System.Windows.Forms.CheckBox
    Friend WithEvents ExtaxTotCk As System.Windows.Forms.CheckBox
    Friend WithEvents CodeOnInvCk As System.Windows.Forms.CheckBox
    Friend WithEvents SpareOnInvCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    ''' <summary>
    ''' The button fields follow the same WithEvents rule: a handler bound to Click with a Handles
    ''' clause runs only for the control currently stored in the field.
    ''' </summary>
    Friend WithEvents lettHeadBut As System.Windows.Forms.Button
    Friend WithEvents okBut As System.Windows.Forms.Button
    Friend WithEvents PrintSetBut As System.Windows.Forms.Button
    Friend WithEvents loadLastBut As System.Windows.Forms.Button
    Friend WithEvents DelLastInvbut As System.Windows.Forms.Button
End Class
