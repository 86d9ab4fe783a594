' A Windows Forms form whose constructor builds its designer-made controls and whose Dispose frees
' them before the base form; it also holds arrays for text boxes and buttons, plus integer, string
' and font fields.
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on an explicit Dispose call, and only if the designer
        ' created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A VB array bound of 80 gives 81 slots, indexed 0 to 80.
    ''' </summary>
    Private partbox(80) As System.Windows.Forms.TextBox
    Private costbox(80) As System.Windows.Forms.TextBox
    Private taxbox(80) As System.Windows.Forms.TextBox
    Private sellbox(80) As System.Windows.Forms.TextBox
    Private Qtybox(80) As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Bound 44 gives 45 buttons, indexed 0 to 44.
    ''' </summary>
    Private hotbut(44) As System.Windows.Forms.Button

#Region " Class Variables "
    Dim sort As Integer = 1
    Dim Perdis As String = " "
    Dim InvMode As Integer = 0
    Dim wt As Integer = 1024
    Dim Ht As Integer = 740
    Dim invfont As Font
    Dim loadSubDone As Integer = 0
    Dim rf As Integer = 0
    Dim note As Integer = 0
#End Region
End Class
