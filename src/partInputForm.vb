' Declares the designer-managed part of a Windows Forms dialog: text boxes for weight, depth,
' width, height and OrdernoBox, their labels, and lastordBut. Form-level fields hold the OLD*
' values and a second set of price figures, shared with the rest of this partial class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class partInputForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in this partial class bind to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents WeightBox As System.Windows.Forms.TextBox
    Friend WithEvents DepthBox As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents WidthBox As System.Windows.Forms.TextBox
    Friend WithEvents HeightBox As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents OrdernoBox As System.Windows.Forms.TextBox
    Friend WithEvents lastordBut As System.Windows.Forms.Button

    ''' <summary>
    ''' These fields keep their values between event handlers for the life of the form, and each
    ''' numeric field starts at zero.
    ''' </summary>
    Dim stopCk As Integer
    Dim nopartnum As Integer
    Dim OLDTAX As Decimal
    Dim OLDBUY As Decimal
    Dim OLDCOST As Decimal

    Dim Buy2 As Decimal
    Dim Price2 As Decimal
    Dim Points2 As Decimal
    Dim wSale2 As Decimal
    Dim Trade2 As Decimal
    Dim Retail2 As Decimal
    Dim bulk2 As Decimal

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents control fields are Nothing until
    ''' it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components field is Nothing when no container-tracked components exist, and
        ' disposing is False on finalizer calls, when managed objects must be left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
