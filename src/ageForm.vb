' Designer-managed partial Windows Forms form that declares its labels, buttons, list column
' headers, a print document and several private integer and color state fields. The constructor
' builds the controls, and Dispose releases the component container before the base form's
' cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events, and Friend
    ''' makes the controls reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents mobCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OptCurr As System.Windows.Forms.RadioButton
    Friend WithEvents NoCashCk As System.Windows.Forms.CheckBox
    Friend WithEvents selEmailBut As System.Windows.Forms.Button
    Friend WithEvents EMailBut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents emlCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents refreshBut As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents emailsendlable As System.Windows.Forms.Label
    Friend WithEvents scrollPanel As System.Windows.Forms.Panel
    Friend WithEvents openBut As System.Windows.Forms.Button
    Friend WithEvents LeftBut As System.Windows.Forms.Button
    Friend WithEvents PDnBut As System.Windows.Forms.Button
    Friend WithEvents DnBut As System.Windows.Forms.Button
    Friend WithEvents RighBut As System.Windows.Forms.Button
    Friend WithEvents PUpBut As System.Windows.Forms.Button
    Friend WithEvents upBut As System.Windows.Forms.Button
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents openSBarBut As System.Windows.Forms.Button
    Friend WithEvents credcol As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents reSelBut As System.Windows.Forms.Button
    Friend WithEvents totBut As System.Windows.Forms.Button

    ''' <summary>
    ''' New Color yields the default Color value, which equals Color.Empty until something assigns
    ''' it.
    ''' </summary>
    Dim z As New Color
    ''' <summary>
    ''' Class-level Dim fields are private and start at zero.
    ''' </summary>
    Dim repeat As Integer
    Dim rf As Integer
    Dim sec As Integer
    Dim Hgt As Integer
    Dim topp As Integer
    Dim keyrepeet As Integer

    ''' <summary>
    ''' InitializeComponent must run first, or the WithEvents control fields stay Nothing when used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose, not during finalization, and only
        ' if it was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
