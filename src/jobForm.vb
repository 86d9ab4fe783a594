' Designer-generated partial Windows Forms class that holds the job form's buttons, panel, labels
' and list column headers together with private working fields for layout sizes, dates, sorting
' and status. The constructor builds the controls before anything else uses them, and Dispose
' releases the shared component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class jobForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents PBotBut As System.Windows.Forms.Button
    Friend WithEvents PTopBut As System.Windows.Forms.Button
    Friend WithEvents PriEmlPanel As System.Windows.Forms.Panel
    Friend WithEvents emailSelBut As System.Windows.Forms.Button
    Friend WithEvents printSelbut As System.Windows.Forms.Button
    Friend WithEvents PrintlistBut As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents emailsendlable As System.Windows.Forms.Label
    Friend WithEvents syncCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents codeCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents jobCol As System.Windows.Forms.ColumnHeader

    Private taglink As String 'added 6/4/07
    Private listage As String 'added 3/8/08
    Private repeat, pag, start As Integer
    ''' <summary>
    ''' New Color gives the default, empty colour value.
    ''' </summary>
    Private z As System.Drawing.Color = New System.Drawing.Color
    Private rf As Integer = 0
    Private jsort As Integer = 20
    ''' <summary>
    ''' These start at the minimum Date value, and ts1 starts as a zero TimeSpan.
    ''' </summary>
    Private dt1 As Date = New Date
    Private dt2 As Date = New Date
    Private ts1 As New TimeSpan
    Private Hgt, topp As Integer
    Private wt As Integer = 1024
    Private Ht As Integer = 730 '550
    Private servceman As Integer
    Private invType As String
    Private days As Integer

    Private jstat As Integer 'added 7/31/07
    Private jclass As Integer 'added 9/29/07

    ''' <summary>
    ''' InitializeComponent must run first, or the control fields stay Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only disposed on an explicit Dispose call, not during finalization, and
        ' only when it exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs so the form releases its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
