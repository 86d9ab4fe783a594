' Part of a Windows Forms form class whose constructor builds the designer's controls and whose
' disposal releases the designer's component container before the base form cleans up.
Imports RareFind.DigitalDocumentCreation
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing.Point
Imports System.Math
Imports System
Imports System.Threading
Imports System.Data.Odbc
Imports System.ComponentModel
Imports Microsoft.VisualBasic

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class listForm

    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim wt As Integer = 1024
    Dim Ht As Integer = 730

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the explicit dispose path releases the container, and the Nothing check covers a
        ' form whose designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
