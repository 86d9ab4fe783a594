' Partial Windows Forms window that declares its button, panel and label controls as event-capable
' fields and releases its component container when disposed.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Payform
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these fields, and assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents multbut As System.Windows.Forms.Button
    Friend WithEvents catbut As System.Windows.Forms.Button
    Friend WithEvents exitinbut As System.Windows.Forms.Button
    Friend WithEvents topPanel As Panel
    Friend WithEvents topbutpanel As Panel
    Friend WithEvents texitbut As Button
    Friend WithEvents Tminbut As Button
    Friend WithEvents topLabel As Label
    Friend WithEvents botPanel As Panel
    Friend WithEvents helpBut As Button
    Friend WithEvents topdatePanel As Panel
    Friend WithEvents dateMdnbut As Button
    Friend WithEvents dateMupbut As Button
    Friend WithEvents datelabel As Label
    Friend WithEvents HelpLabel As Label
    Friend WithEvents accrualLabel As Label
    Friend WithEvents TillBut As Button
    Friend WithEvents drawLabel As Label
    Friend WithEvents Label2 As Label

    Dim chknum As String
    Dim crdch As Integer

    ''' <summary>
    ''' InitializeComponent must run first so the control fields exist before anything uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, and the null check skips this
        ' when no container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must still run to release the form itself.
        MyBase.Dispose(disposing)
    End Sub

End Class
