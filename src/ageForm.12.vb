' Designer half of the ageForm window: the constructor builds its controls through
' InitializeComponent, and Dispose releases them.
Imports System.Data.OleDb
Imports C1.Win.C1Spell


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ageForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call frees the components container; finalizer passes skip it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
