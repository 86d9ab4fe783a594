' Declares the controls of a Windows Forms form as the designer-generated half of a partial class:
' buttons, labels, check boxes, a text box, a combo box and a panel. It also declares private
' integer, string and color fields that persist for the life of each form instance, for use by the
' class's other partial code.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods elsewhere in the class attach to these controls through
    ''' Handles clauses, and Friend makes the controls reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents findtickBut As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents memoMBut As System.Windows.Forms.Button
    Friend WithEvents openSBarBut As System.Windows.Forms.Button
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
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents allactCk As System.Windows.Forms.CheckBox
    Friend WithEvents refreshBut As System.Windows.Forms.Button
    Friend WithEvents recentList As System.Windows.Forms.ComboBox
    Friend WithEvents recentBut As System.Windows.Forms.Button
    Friend WithEvents CreditBox As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents DeactivateCK As System.Windows.Forms.CheckBox
    Friend WithEvents HideCk As System.Windows.Forms.CheckBox
    Friend WithEvents totLb As System.Windows.Forms.Label
    Friend WithEvents ovDueLb As System.Windows.Forms.Label
    Friend WithEvents duecntLab As System.Windows.Forms.Label
    Friend WithEvents otherCk As System.Windows.Forms.CheckBox
    Friend WithEvents noteCk As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level makes these fields Private, and each Integer starts at zero until code in
    ''' the class assigns it.
    ''' </summary>
    Dim lastselected As Integer
    Dim rf As Integer
    Dim repeat As Integer
    ''' <summary>
    ''' As a String, keyPressed starts as Nothing until its first assignment.
    ''' </summary>
    Dim keyPressed As String
    Dim retotaltags As Integer
    Dim starttag As Integer
    Dim Helptag As Integer
    Dim pag As Integer
    Dim start As Integer
    ''' <summary>
    ''' Color is a structure, so z starts as Color.Empty rather than Nothing.
    ''' </summary>
    Dim z As Color
    Dim Hgt As Integer
    Dim topp As Integer
End Class
