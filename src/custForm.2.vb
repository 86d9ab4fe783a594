Partial Public Class custForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim prContact As Integer = 0
    Dim wt As Integer = 1024
    Dim Ht As Integer = 730

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal; a finalizer call must not touch other
        ' managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
