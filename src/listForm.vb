' Declares a Windows Forms form's per-instance fields, builds its controls in the constructor and
' releases its component container on disposal.
Imports System.Security.AccessControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class listForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim QutAjust As Integer = 0
    Dim sort As Integer
    Dim taglink As String
    Dim listage As String
    Dim repeat As Integer
    Dim pag As Integer
    Dim start As Integer
    Dim z As System.Drawing.Color = New System.Drawing.Color
    Dim rf As Integer = 0
    Dim acttax, actlabour, actnotpay, actpaid, acttot, actprof As Decimal
    Dim lastact, Hgt, topp As Integer
    Dim wt As Int32 = 1024
    Dim Ht As Int32 = 730
    Dim printCond As Integer
    Dim proformaTag As Integer

    ''' <summary>
    ''' InitializeComponent creates the form's controls, so code that uses them must run after this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose, not from the finalizer, and only
        ' if it was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
